' Maintains the rows of TABELLE0F whose Ttipo is set to "ABILITAZIONI" at load, listing each row's
' key and description in ListView1. CercaTabelle builds a query on the current VKEY and hands it
' to DBCercaTAB, which fills the list. Picking a row or pressing Enter in VCodice reads that
' record through SQLLeggi. Save and delete go through SQLScrivi and SQLCancella, then clear the
' fields and refresh the list. Each call fills entries 0 and 1 of Kcampo/Kvalore just before use,
' so they always carry the current Ttipo/Tkey pair.
Imports ADODB
Imports GESCADENZE.Module1

Public Class FtabelleUSER
    Sub ControllaCampi()
        VKEY.Text = NoNULL(VKEY.Text, "A")
        VCodice.Text = NoNULL(VCodice.Text, "A")
        Vdescr.Text = NoNULL(Vdescr.Text, "A")
        Vcampo1.Text = NoNULL(Vcampo1.Text, "A")
        Vcampo2.Text = NoNULL(Vcampo2.Text, "A")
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

        ' A code or description that is empty or only spaces is saved as a single space.
        If Trim(VCodice.Text) = "" Then VCodice.Text = " "
        If Trim(Vdescr.Text) = "" Then Vdescr.Text = " "

        Kcampo(0) = "Ttipo"
        ' Doubling single quotes lets the text sit inside a SQL literal, e.g. L'ora becomes
        ' 'L''ora'.
        Kvalore(0) = "'" & Replace(VKEY.Text, "'", "''") & "'"
        Kcampo(1) = "Tkey"
        Kvalore(1) = "'" & Replace(VCodice.Text, "'", "''") & "'"

        Call SQLScrivi(Me, "TABELLE0F", Kcampo, Kvalore, 1)
        ' Refreshing here means the list already shows the saved row when BREGISTRA then clears
        ' the fields.
        Call CercaTabelle()
    End Sub

    ''' <summary>
    ''' Rebuilds ListView1 from scratch: it clears the columns and rows, adds two left-aligned
    ''' columns, then copies Tkey and Tdescrizione from each row of the query.
    ''' </summary>
    Sub DBCercaTAB(Xform As System.Windows.Forms.Form, ByRef StringaSql As String)

        Call SbiancaLVTesta(ListView1)
        Call SbiancaLVDett(ListView1)

        Call CaricaLVTesta("Codice Utente", 100, ListView1, "S")
        Call CaricaLVTesta("Descrizione", 650, ListView1, "S")

        ListView1.BorderStyle = BorderStyle.FixedSingle
        ListView1.View = System.Windows.Forms.View.Details
        ListView1.FullRowSelect = True
        ListView1.GridLines = True

        TD1.Open(StringaSql, DB1, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        ' An empty recordset has both EOF and BOF set, so MoveFirst runs only when at least one
        ' row exists.
        If TD1.EOF And TD1.BOF Then
        Else
            TD1.MoveFirst()
        End If

        Do While Not TD1.EOF
            Dim LVitem As New System.Windows.Forms.ListViewItem
            LVitem.UseItemStyleForSubItems = False
            LVitem.Text = TD1.Fields("Tkey").Value

            LVitem.SubItems.Add(TD1.Fields("Tdescrizione").Value)
            ListView1.Items.Add(LVitem)
            TD1.MoveNext()
        Loop
        ' TD1 is reused by every search, so it must be closed before the next Open.
        TD1.Close()

        Call ColoraListView(ListView1, Color.FloralWhite, Color.AntiqueWhite)

    End Sub

    ''' <summary>
    ''' Only the first letter of allinea counts: S gives left, D or K right, and C centre. Any other
    ''' letter leaves allinea2 at its default of Left, so "Destra" gives right alignment.
    ''' </summary>
    Sub CaricaLVTestaTAB(ByRef stringa As String, ByRef Lunghezza As Integer, ByRef allinea As String)
        Dim allinea1 As String
        Dim allinea2 As HorizontalAlignment
        allinea1 = Strings.Left(allinea, 1)
        If allinea1 = "S" Then
            allinea2 = HorizontalAlignment.Left
        ElseIf allinea1 = "D" Then
            allinea2 = HorizontalAlignment.Right
        ElseIf allinea1 = "K" Then
            allinea2 = HorizontalAlignment.Right
        ElseIf allinea1 = "C" Then
            allinea2 = HorizontalAlignment.Center
        End If
        ListView1.Columns.Add(stringa, Lunghezza, allinea2)
    End Sub

    ''' <summary>
    ''' VKEY is not cleared, so the table type survives "new", save and delete.
    ''' </summary>
    Sub SbiancaTabelle()
        VCodice.Text = ""
        Vdescr.Text = ""
        Vcampo1.Text = ""
        Vcampo2.Text = ""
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

        Bcerca.Image = Image.FromFile(ServerDir & "ICO\ricerca.png")
        BFINE.Image = Image.FromFile(ServerDir & "ICO\esci.ico")
        BREGISTRA.Image = Image.FromFile(ServerDir & "ICO\registra.png")
        BNUOVO.Image = Image.FromFile(ServerDir & "ICO\nuovo.png")
        BCANCELLA.Image = Image.FromFile(ServerDir & "ICO\cancella.png")


        ' This must be set before CercaTabelle, because the query filters on VKEY.
        VKEY.Text = "ABILITAZIONI"

        FormTabelle = "FtabelleUSER"
        Call CercaTabelle()

    End Sub


    Private Sub ListView1_Click(sender As Object, e As EventArgs) Handles ListView1.Click
        Dim nome As Integer

        Dim LVitem As System.Windows.Forms.ListViewItem

        ' nome is never assigned and stays 0, so the first selected item is used.
        LVitem = ListView1.SelectedItems(nome)

        VCodice.Text = ListView1.SelectedItems(nome).Text

        Kcampo(0) = "Ttipo"
        Kvalore(0) = "'" & Replace(VKEY.Text, "'", "''") & "'"
        Kcampo(1) = "Tkey"
        Kvalore(1) = "'" & Replace(VCodice.Text, "'", "''") & "'"

        Call SQLLeggi(Me, "TABELLE0F", Kcampo, Kvalore, 1, "SI", 92)

    End Sub

    Private Sub VMarca_KeyDown(sender As Object, e As KeyEventArgs) Handles VCodice.KeyDown
        If e.KeyCode = Keys.Enter Then

            Kcampo(0) = "Ttipo"
            Kvalore(0) = "'" & Replace(VKEY.Text, "'", "''") & "'"
            Kcampo(1) = "Tkey"
            Kvalore(1) = "'" & Replace(VCodice.Text, "'", "''") & "'"

            Call SQLLeggi(Me, "TABELLE0F", Kcampo, Kvalore, 1, "SI", 92)

        End If
    End Sub

    Sub CancellaCampi()

        ' C$ receives the MsgBox result as a string. Only a No answer stops the delete, so any
        ' other result goes ahead.
        Dim A$, B$, C$
        B$ = " VUOI VERAMENTE CANCELLARE ?"
        A$ = 308
        C$ = MsgBox(B$, CInt(A$), "MESSAGGIO")
        If C$ = MsgBoxResult.No Then Exit Sub

        Kcampo(0) = "Ttipo"
        Kvalore(0) = "'" & Replace(VKEY.Text, "'", "''") & "'"
        Kcampo(1) = "Tkey"
        Kvalore(1) = "'" & Replace(VCodice.Text, "'", "''") & "'"

        Call SQLCancella("TABELLE0F", Kcampo, Kvalore, 1)

    End Sub

    Private Sub BFINE_Click(sender As Object, e As EventArgs) Handles BFINE.Click
        Me.Close()
    End Sub

    Private Sub Bcerca_Click(sender As Object, e As EventArgs) Handles Bcerca.Click
        CercaTabelle()
    End Sub

    Private Sub BREGISTRA_Click(sender As Object, e As EventArgs) Handles BREGISTRA.Click

        RegistraTabella()
        SbiancaTabelle()

    End Sub

    Sub CercaTabelle()
        Dim query As String
        ' Ttipo is fixed to one value, so rows effectively come back in Tkey order.
        query = "Select TABELLE0F.* From TABELLE0F WHERE TABELLE0F.Ttipo = '" & Replace(VKEY.Text, "'", "''") & "' Order by TTIPO, TKEY"

        Call DBCercaTAB(Me, query)

    End Sub


    Private Sub BNUOVO_Click(sender As Object, e As EventArgs) Handles BNUOVO.Click
        SbiancaTabelle()
    End Sub

    Private Sub BCANCELLA_Click(sender As Object, e As EventArgs) Handles BCANCELLA.Click
        ' The fields are cleared and the list reloaded even when the user answers No.
        Call CancellaCampi()
        SbiancaTabelle()
        Call CercaTabelle()
    End Sub
End Class
