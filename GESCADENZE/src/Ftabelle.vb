''' <summary>
''' Windows form for maintaining the rows of table TABELLE0F that share the Ttipo value held in
''' VKEY. The ListView lists those rows by Tkey and Tdescrizione and is rebuilt by CercaTabelle
''' through DBCercaTAB on load, on search, after saving and after deleting. Clicking a row or
''' pressing Enter in VCodice builds the Ttipo/Tkey pair in Kcampo and Kvalore and passes it to
''' SQLLeggi. Saving and deleting build the same pair for SQLScrivi and SQLCancella. Kcampo and
''' Kvalore are shared by all these paths and overwritten each time, so every caller fills slots 0
''' and 1 right before its call.
''' </summary>
Public Class Ftabelle

    Public Sub ControllaCampi()
        ' Each field, the key included, is passed through NoNULL with "A" and its text is replaced
        ' by the result.
        VKEY.Text = NoNULL(VKEY.Text, "A")
        VCodice.Text = NoNULL(VCodice.Text, "A")
        Vdescr.Text = NoNULL(Vdescr.Text, "A")
        Vcampo1.Text = NoNULL(Vcampo1.Text, "A")
        VCampo2.Text = NoNULL(VCampo2.Text, "A")
        Vcampo3.Text = NoNULL(Vcampo3.Text, "A")
        Vcampo4.Text = NoNULL(Vcampo4.Text, "A")
        Vcampo5.Text = NoNULL(Vcampo5.Text, "A")
        Vcampo6.Text = NoNULL(Vcampo6.Text, "A")
        Vcampo7.Text = NoNULL(Vcampo7.Text, "A")
        Vcampo8.Text = NoNULL(Vcampo8.Text, "A")
        Vcampo9.Text = NoNULL(Vcampo9.Text, "A")
        Vcampo10.Text = NoNULL(Vcampo10.Text, "A")

    End Sub

    Sub RegistraTabella()
        ' A blank or whitespace-only code or description is replaced by a single space before
        ' saving.
        If Trim(VCodice.Text) = "" Then VCodice.Text = " "
        If Trim(Vdescr.Text) = "" Then Vdescr.Text = " "
        Kcampo(0) = "Ttipo"
        ' Doubling single quotes lets the text sit inside a quoted SQL literal, so A'B becomes
        ' 'A''B'.
        Kvalore(0) = "'" & Replace(VKEY.Text, "'", "''") & "'"
        Kcampo(1) = "Tkey"
        Kvalore(1) = "'" & Replace(VCodice.Text, "'", "''") & "'"
        ' Slot 0 holds Ttipo from VKEY and slot 1 holds Tkey from VCodice. The list is then
        ' reloaded so it shows the saved row.
        SQLScrivi(Me, "TABELLE0F", Kcampo, Kvalore, 1)
        CercaTabelle()
    End Sub

    Public Sub DBCercaTAB(ByVal Xform As System.Windows.Forms.Form, ByRef StringaSql As String)
        Dim Item As ListViewItem

        With Me
            SbiancaLVTesta(ListView1)   'pulisco la lista prima di riscrivere dentro..
            SbiancaLVDett(ListView1)    'pulisco la lista prima di riscrivere dentro..
            ' Two left-aligned ("S") columns, 100 and 650 wide, are rebuilt on every search.
            CaricaLVTesta("Codice Utente", 100, ListView1, "S")
            CaricaLVTesta("Descrizione", 650, ListView1, "S")
            ListView1.BorderStyle = BorderStyle.FixedSingle
            ListView1.View = View.Details
            ListView1.FullRowSelect = True
            ListView1.GridLines = True
            TD1.Open(StringaSql, DB1, 1, 3)
            ' When EOF and BOF are both true, the query returned no rows, so the loop below never
            ' runs and the list keeps only its headers.
            If TD1.EOF And TD1.BOF Then
            Else
                TD1.MoveFirst()
            End If

            Do While Not TD1.EOF
                Item = New ListViewItem
                Item.UseItemStyleForSubItems = False
                ' Each record gives one item, with Tkey as its text and Tdescrizione as its
                ' sub-item.
                Item.Text = TD1.Fields("Tkey").Value
                Item.SubItems.Add(TD1.Fields("Tdescrizione").Value)
                ListView1.Items.Add(Item)
                TD1.MoveNext()
            Loop
            TD1.Close()
            ColoraListView(.ListView1, Color.FloralWhite, Color.AntiqueWhite)
        End With
    End Sub

    ''' <summary>
    ''' Only the first letter of allinea counts: S gives Left, D and K both give Right, and C gives
    ''' Center. Any other letter keeps the default value, which is Left. For example, "Dx" gives
    ''' Right.
    ''' </summary>
    Sub CaricaLVTestaTAB(ByRef stringa As String, ByRef Lunghezza As Integer, ByRef allinea As String)
        Dim Allineato As New HorizontalAlignment
        Select Case Microsoft.VisualBasic.Left(allinea, 1)
            Case "S"
                Allineato = HorizontalAlignment.Left
            Case "D"
                Allineato = HorizontalAlignment.Right
            Case "K"
                Allineato = HorizontalAlignment.Right
            Case "C"
                Allineato = HorizontalAlignment.Center
        End Select
        ListView1.Columns.Add(stringa, Lunghezza, Allineato)
    End Sub

    Sub SbiancaTabelle()
        ' VKEY is not cleared, so the form stays on the same Ttipo and later searches still filter
        ' by it.
        VCodice.Text = ""
        Vdescr.Text = ""
        Vcampo1.Text = ""
        VCampo2.Text = ""
        Vcampo3.Text = ""
        Vcampo4.Text = ""
        Vcampo5.Text = ""
        Vcampo6.Text = ""
        Vcampo7.Text = ""
        Vcampo8.Text = ""
        Vcampo9.Text = ""
        Vcampo10.Text = ""
    End Sub

    Private Sub Ftabelle_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' ServerDir is joined directly to the relative path, so it must end with a path separator.
        ' A missing icon file makes FromFile throw.
        Bcerca.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\ricerca.png")
        BFINE.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\esci.ico")
        BREGISTRA.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\registra.png")
        BNUOVO.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\nuovo.png")
        BCANCELLA.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\cancella.png")

        FormTabelle = "Ftabelle"
        ' The first list shows the rows for whatever VKEY holds when the form loads.
        CercaTabelle()
    End Sub

    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        Dim item As ListViewItem
        item = ListView1.SelectedItems.Item(0)
        ' The clicked row's Tkey is copied into VCodice first, so Kvalore(1) below picks it up.
        VCodice.Text = ListView1.SelectedItems.Item(0).Text
        Kcampo(0) = "Ttipo"
        Kvalore(0) = "'" & Replace(VKEY.Text, "'", "''") & "'"
        Kcampo(1) = "Tkey"
        Kvalore(1) = "'" & Replace(VCodice.Text, "'", "''") & "'"
        SQLLeggi(Me, "TABELLE0F", Kcampo, Kvalore, 1, "SI", 92)
    End Sub

    Private Sub VMarca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCodice.KeyDown
        ' Pressing Enter in VCodice reads the record for the typed code, using the same key pair
        ' as a list click.
        If e.KeyCode = Keys.Enter Then
            Kcampo(0) = "Ttipo"
            Kvalore(0) = "'" & Replace(VKEY.Text, "'", "''") & "'"
            Kcampo(1) = "Tkey"
            Kvalore(1) = "'" & Replace(VCodice.Text, "'", "''") & "'"
            SQLLeggi(Me, "TABELLE0F", Kcampo, Kvalore, 1, "SI", 92)
        End If
    End Sub

    Sub CancellaCampi()
        Dim Messaggio As String
        Dim d, c As String
        Dim Risposta As String
        Messaggio = " VUOI VERAMENTE CANCELLARE ?"
        ' A Yes/No box with an exclamation icon and No as the default button. Answering No returns
        ' before any key is built.
        d = vbYesNo + vbExclamation + vbDefaultButton2
        c = "MESSAGGIO"
        Risposta = MsgBox(Messaggio, CInt(d), c)
        If Risposta = vbNo Then Exit Sub
        Kcampo(0) = "Ttipo"
        Kvalore(0) = "'" & Replace(VKEY.Text, "'", "''") & "'"
        Kcampo(1) = "Tkey"
        Kvalore(1) = "'" & Replace(VCodice.Text, "'", "''") & "'"
        SQLCancella("TABELLE0F", Kcampo, Kvalore, 1)
    End Sub

    Private Sub BFINE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BFINE.Click
        Me.Close()
    End Sub

    Private Sub Bcerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bcerca.Click
        CercaTabelle()
    End Sub

    Private Sub BREGISTRA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BREGISTRA.Click
        ' RegistraTabella already reloads the list, and the fields are cleared after it.
        RegistraTabella()
        SbiancaTabelle()
    End Sub

    Sub CercaTabelle()
        Dim StringaSql As String
        ' If VKEY is X, the query filters on TABELLE0F.Ttipo = 'X', so rows come back sorted by
        ' Tkey within that single type.
        StringaSql = "Select TABELLE0F.* From TABELLE0F WHERE " _
        & "TABELLE0F.Ttipo = '" & Replace(VKEY.Text, "'", "''") & "' Order by TTIPO, TKEY"
        DBCercaTAB(Me, StringaSql)
    End Sub

    Private Sub BNUOVO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNUOVO.Click
        SbiancaTabelle()
    End Sub

    Private Sub BCANCELLA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCANCELLA.Click
        ' The fields are cleared and the list is reloaded even when the delete was declined.
        CancellaCampi()
        SbiancaTabelle()
        CercaTabelle()
    End Sub
End Class
