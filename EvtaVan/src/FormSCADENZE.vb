' Lists open deadlines from SCADENZIARIO0F in a colour-coded ListView, and saves the form's own
' position, size and transparency to CFGPANEL0F. The rows there are keyed by User, the
' VTIPOAPPLICAZIONE text and Progressivo. CompilaSQL builds the query from the two date boxes,
' restores the size saved by ApriSelezioneDocumenti, fills the grid through CompilaGriglia and
' then stores the date filter. Moving, resizing and opacity changes each call SalvaStato, and
' closing the form deletes the keyed row. SalvaWidth and SalvaHeight must be set, by opening the
' search box or through the properties, before CompilaSQL runs, because it resizes to them.
Imports ADODB

Public Class FormSCADENZE

    Public XStringaSql As String

    Dim blnMoving As Boolean = False     '''''per muovere il form
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    Dim blnClick As Boolean = False
    Dim XMouseDownX As Integer
    Dim XMouseDownY As Integer
    Dim Xresize As Boolean = False
    '''' fine muovere

    Private WithEvents MyRicerca As MyRicerca.FRicerca

    ''' <summary>
    ''' Copies up to three values returned by the search into the controls carried in the event
    ''' arguments; a value that is blank after trimming leaves its target control unchanged.
    ''' </summary>
    Private Sub fRicerca_RiceveParametri(ByVal sender As Object, ByVal e As MyRicerca.PassaParametri) Handles MyRicerca.CambiaProperty

        If e.ValoreStringa.Trim <> "" Then
            e.ValoreNomeCampo.Text = e.ValoreStringa
        End If

        If e.ValoreStringa2.Trim <> "" Then
            e.ValoreNomeCampo2.Text = e.ValoreStringa2
        End If


        If e.ValoreStringa3.Trim <> "" Then
            e.ValoreNomeCampo3.Text = e.ValoreStringa3
        End If

    End Sub

    ''' <summary>
    ''' Third part of the CFGPANEL0F key, sent unquoted as a number by SalvaStato, CompilaSQL and
    ''' the close handler.
    ''' </summary>
    Public Progressivo As Integer
    Public Trasparente As Boolean
    ''' <summary>
    ''' Form size from before the search box was opened; restored when the box is closed or a search
    ''' runs.
    ''' </summary>
    Dim SalvaWidth As Integer
    Dim SalvaHeight As Integer

    ''' <summary>
    ''' Rebuilds columns and rows from scratch on each call; the seven column headers must stay in
    ''' the same order as the SubItems added per record.
    ''' </summary>
    Public Sub CompilaGriglia(ByVal StringaSql As String)
        Dim Azione As Integer
        Dim RecLV As ListViewItem
        Dim r As Integer
        Dim z As New ADODB.Recordset
        Dim i As Integer
        With Me
            .ListView1.Columns.Clear()
            .ListView1.Items.Clear()
            Call CaricaLVTesta("Data Scadenza", 90, ListView1, "C")
            Call CaricaLVTesta("Giorni", 70, ListView1, "C")
            Call CaricaLVTesta("Tipo Scadenza", 200, ListView1, "S")
            Call CaricaLVTesta("Descrizione", 350, ListView1, "S")
            Call CaricaLVTesta("Cliente", 250, ListView1, "S")
            Call CaricaLVTesta("Nr.", 50, ListView1, "D")
            Call CaricaLVTesta("Gruppo", 80, ListView1, "S")

            .ListView1.BorderStyle = BorderStyle.FixedSingle
            .ListView1.View = View.Details
            .ListView1.FullRowSelect = True
            .ListView1.GridLines = True
            ' Opens on DB2, so StringaSql must return the columns FdataScadenza, FTipoScadenza,
            ' Fdescrizione, Fcliente, NrScadenza and MacroGruppo.
            z.Open(StringaSql, DB2, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            ' EOF and BOF are both true only for an empty result; MoveFirst is skipped then, and
            ' the loop below does not run.
            If z.EOF And z.BOF Then
            Else
                z.MoveFirst()
            End If

            Do While Not z.EOF
                ' Days from today to the due date, which is negative when overdue; a due date
                ' three days ago gives -3. A null FdataScadenza makes CDate throw.
                Azione = DateDiff(DateInterval.Day, Today, CDate(z.Fields("FdataScadenza").Value))
                RecLV = .ListView1.Items.Add(z.Fields("FdataScadenza").Value)

                RecLV.SubItems.Add(Azione)   ''Icona azione
                RecLV.SubItems.Add(z.Fields("FTipoScadenza").Value)
                RecLV.SubItems.Add(Convert.ToString(z.Fields("Fdescrizione").Value))
                RecLV.SubItems.Add(Convert.ToString(z.Fields("Fcliente").Value))
                RecLV.SubItems.Add(z.Fields("NrScadenza").Value)
                RecLV.SubItems.Add(Convert.ToString(z.Fields("MacroGruppo").Value))

                r = i
                ' The five integer bands (below 0, 0, 1 to 5, 6 to 10, above 10) do not overlap,
                ' so each row gets exactly one colour pair; an even row index takes the first
                ' shade. For example, Azione 7 on row index 3 gives PaleGreen.
                If Azione < 0 Then
                    For Each sub_item As ListViewItem.ListViewSubItem In RecLV.SubItems
                        If RecLV.Index Mod 2 = 0 Then
                            sub_item.BackColor = Color.SkyBlue
                        Else
                            sub_item.BackColor = Color.LightSteelBlue
                        End If
                    Next sub_item
                End If

                If Azione = 0 Then
                    For Each sub_item As ListViewItem.ListViewSubItem In RecLV.SubItems
                        If RecLV.Index Mod 2 = 0 Then
                            sub_item.BackColor = Color.Salmon
                        Else
                            sub_item.BackColor = Color.Tomato
                        End If
                    Next sub_item
                End If

                If Azione >= 1 And Azione <= 5 Then
                    For Each sub_item As ListViewItem.ListViewSubItem In RecLV.SubItems
                        If RecLV.Index Mod 2 = 0 Then
                            sub_item.BackColor = Color.Gold
                        Else
                            sub_item.BackColor = Color.Khaki
                        End If
                    Next sub_item
                End If


                If Azione >= 6 And Azione <= 10 Then
                    For Each sub_item As ListViewItem.ListViewSubItem In RecLV.SubItems
                        If RecLV.Index Mod 2 = 0 Then
                            sub_item.BackColor = Color.LightGreen
                        Else
                            sub_item.BackColor = Color.PaleGreen
                        End If
                    Next sub_item
                End If


                If Azione > 10 Then
                    For Each sub_item As ListViewItem.ListViewSubItem In RecLV.SubItems
                        If RecLV.Index Mod 2 = 0 Then
                            sub_item.BackColor = Color.FloralWhite
                        Else
                            sub_item.BackColor = Color.AntiqueWhite
                        End If
                    Next sub_item
                End If

                z.MoveNext()
            Loop
            z.Close()
        End With
    End Sub


    ''' <summary>
    ''' Toggles the search box; on opening it remembers the current size, then shrinks to 840 by 300
    ''' so the box shows; on closing it puts that size back.
    ''' </summary>
    Public Sub ApriSelezioneDocumenti()
        If BoXRicerca.Visible Then
            Me.Size = New Size(SalvaWidth, SalvaHeight)
            BoXRicerca.Visible = False
        Else
            SalvaWidth = Me.Width
            SalvaHeight = Me.Height
            Me.Size = New Size(840, 300)
            Me.Refresh()
            BoXRicerca.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Collapses the form to height 62 at half opacity, or expands it to height 411 at full
    ''' opacity. The flag apri tracks which state it is in. Trasparente is set before SalvaStato
    ''' because SalvaStato derives the saved type from it.
    ''' </summary>
    Private Sub BapriChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BapriChiudi.Click
        If apri Then
            Me.Size = New Size(Me.Width, 62)
            apri = False
            Me.BapriChiudi.Image = My.Resources.down
            Me.Opacity = 0.5
            Me.Trasparente = True
            Call SalvaStato()
            Me.BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"
        Else
            Me.Size = New Size(Me.Width, 411)
            apri = True
            Me.BapriChiudi.Image = My.Resources.up
            Me.Trasparente = False
            Me.Opacity = 1.0
            Call SalvaStato()
            Me.BapriChiudi.ToolTipText = "Minimizza finestra"
        End If
    End Sub

    ''' <summary>
    ''' Flips opacity and records it; again Trasparente must change before SalvaStato reads it.
    ''' </summary>
    Private Sub Btrasparente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btrasparente.Click
        If Not Me.Trasparente Then
            Me.Opacity = 0.5
            Me.Trasparente = True
            Call SalvaStato()
            Me.Btrasparente.ToolTipText = "Rendi finestra Visibile"
        Else
            Me.Trasparente = False
            Me.Opacity = 1.0
            Call SalvaStato()
            Me.Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        End If
    End Sub

    Private Sub FormSCADENZE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.BapriChiudi.ToolTipText = "Minimizza finestra"
        Me.Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        Me.BotCerca.ToolTipText = "Parametri di Ricerca Dati"
        Me.BotGestione.ToolTipText = "Gestione Scadenze"

    End Sub

    ''' <summary>
    ''' Saves after each user resize so the stored size follows the window.
    ''' </summary>
    Private Sub FORM_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Call SalvaStato()
    End Sub

    ''' <summary>
    ''' Writes the current location, size and type ("T" half transparent, "V" visible) to the
    ''' CFGPANEL0F row. The string key values have single quotes doubled and are wrapped in quotes
    ''' for embedding in SQL; only indexes 0 to 2 of the eleven-slot arrays are filled.
    ''' </summary>
    Public Sub SalvaStato()
        Dim Tipo As String
        Dim vCampi(10) As String
        Dim vCampiV(10) As String

        If Trasparente = True Then Tipo = "T"
        If Trasparente = False Then Tipo = "V"
        vCampi(0) = "FUSER"
        vCampiV(0) = "'" & Replace(User, "'", "''") & "'"
        vCampi(1) = "FAPPLICAZ"
        vCampiV(1) = "'" & Replace(VTIPOAPPLICAZIONE.Text, "'", "''") & "'"
        vCampi(2) = "FPROGR"
        vCampiV(2) = Progressivo
        Call SQLScrivi("CFGPANEL0F", vCampi, vCampiV, 2, User, VTIPOAPPLICAZIONE.Text, _
       Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, Tipo, Progressivo)
    End Sub

    ''' <summary>
    ''' Deletes the CFGPANEL0F row built with the same three key fields as SalvaStato, so a closed
    ''' panel leaves no saved state.
    ''' </summary>
    Private Sub FORM_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim Tipo As String
        Dim vCampi(10) As String
        Dim vCampiV(10) As String
        Tipo = "C"
        vCampi(0) = "FUSER"
        vCampiV(0) = "'" & Replace(User, "'", "''") & "'"
        vCampi(1) = "FAPPLICAZ"
        vCampiV(1) = "'" & Replace(VTIPOAPPLICAZIONE.Text, "'", "''") & "'"
        vCampi(2) = "FPROGR"
        vCampiV(2) = Progressivo
        Call SQLCancella("CFGPANEL0F", vCampi, vCampiV, 2)
    End Sub

    Private Sub BotCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCerca.Click
        Call ApriSelezioneDocumenti()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call CompilaSQL()
    End Sub

    ''' <summary>
    ''' Builds the deadline query from the two date boxes, refreshes the grid and stores the entered
    ''' dates in the panel row.
    ''' </summary>
    Public Sub CompilaSQL()
        Dim vstatoanag As String
        Dim Tcliente As String
        Dim VtipoArticolo As String
        Dim vArtBloccati As Integer
        Dim stringa As String

        Dim VerDate As String


        Dim Vdata1 As Date
        Dim Vdata2 As Date


        ' Normalises both date texts through FormData before they are tested or converted.
        VDTADOC1.Text = FormData(VDTADOC1.Text)
        VDTADOC2.Text = FormData(VDTADOC2.Text)


        ' With only a start date, the end date copies it, giving a one-day range.
        If Trim(VDTADOC1.Text) <> "" And Trim(VDTADOC2.Text) = "" Then
            VDTADOC2.Text = VDTADOC1.Text
        End If


        ' "00.00.00" counts as empty; an empty start falls back to the 30/12/1899 base date.
        If Trim(VDTADOC1.Text) <> "" And (VDTADOC1.Text <> "00.00.00") Then

            Vdata1 = CDate(VDTADOC1.Text)

        Else
            Vdata1 = CDate("30/12/1899")
        End If

        ' Vdata2 is set only when an end date is present; without one, the query below has no date
        ' range at all.
        If (VDTADOC2.Text <> "" And (VDTADOC2.Text <> "00.00.00")) Then
            Vdata2 = CDate(VDTADOC2.Text)
        End If

        stringa = "Select SCADENZIARIO0F.* From SCADENZIARIO0F Where NrScadenza <> 0"
        ' Keeps only rows whose FDATACHIUSURA equals the same base date used above as the empty
        ' start date, and whose NrScadenza is non-zero.
        stringa = stringa & " And FDATACHIUSURA = " & DataConv(CDate("30/12/1899"))

        If (VDTADOC2.Text <> "" And (VDTADOC2.Text <> "00.00.00")) Then
            stringa = stringa & "and " & _
                "(FdataScadenza >= " & DataConv(Vdata1) & " ) And " & _
                "(FdataScadenza <= " & DataConv(Vdata2) & " ) "
        End If

        stringa = stringa & " Order By FdataScadenza "

        ' Restores the size saved when the search box opened and hides the box before filling the
        ' grid.
        Me.Size = New Size(SalvaWidth, SalvaHeight)
        Me.BoXRicerca.Visible = False

        Call CompilaGriglia(stringa)
        Dim vCampi(10) As String
        Dim vCampiV(10) As String

        Dim i As Integer
        ' Thirty-one single-space slots; only indexes 1 and 2 are replaced, with the start and end
        ' date texts, before the array is passed to SQLAggiornaStringasql.
        Dim vValorilette() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                                        " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                                        " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " "}

        vValorilette(1) = VDTADOC1.Text
        vValorilette(2) = VDTADOC2.Text

        vCampi(0) = "FUSER"
        vCampiV(0) = "'" & Replace(User, "'", "''") & "'"
        vCampi(1) = "FAPPLICAZ"
        vCampiV(1) = "'" & Replace(VTIPOAPPLICAZIONE.Text, "'", "''") & "'"
        vCampi(2) = "FPROGR"
        vCampiV(2) = Progressivo

        Call SQLAggiornaStringasql("CFGPANEL0F", vCampi, vCampiV, 2, vValorilette, User, VTIPOAPPLICAZIONE.Text, Progressivo)
    End Sub
    ''' <summary>
    ''' The date pickers write into the text boxes that CompilaSQL reads, so picking a date and
    ''' typing one feed the same path.
    ''' </summary>
    Private Sub xDataInizio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles xDataInizio.ValueChanged
        VDTADOC1.Text = xDataInizio.Value.Date
    End Sub

    Private Sub XdataFine_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles XdataFine.ValueChanged
        VDTADOC2.Text = XdataFine.Value.Date
    End Sub

    '*''''''''''PROPRIETA  PER ADODB.connectoin
    Public Property VConnection() As ADODB.Connection
        Get
            ' Exposes the shared DBR connection; CompilaGriglia reads from DB2, not from this one.
            Return DBR
        End Get
        Set(ByVal value As ADODB.Connection)
            DBR = value
        End Set
    End Property
    Public Property VConnection2() As ADODB.Connection
        Get
            Return DBR2
        End Get
        Set(ByVal value As ADODB.Connection)
            DBR2 = value
        End Set
    End Property

    Public Property VstringaSql As String
        Get
            Return XStringaSql
        End Get
        Set(ByVal value As String)
            XStringaSql = value
        End Set
    End Property

    Public Property VTipoConnessione As String
        Get
            Return TipoConnessione
        End Get
        Set(ByVal value As String)
            TipoConnessione = value
        End Set
    End Property

    ''' <summary>
    ''' Typed as String but stored in the Integer Progressivo, so a non-numeric value throws on set.
    ''' </summary>
    Public Property Vprogr As String
        Get
            Return Progressivo
        End Get
        Set(ByVal value As String)
            Progressivo = value
        End Set
    End Property

    Public Property VTrasparente As Boolean
        Get
            Return Trasparente
        End Get
        Set(ByVal value As Boolean)
            Trasparente = value
        End Set
    End Property

    ''' <summary>
    ''' String property over an Integer field; the value is converted on each get and set, and a
    ''' non-numeric string throws.
    ''' </summary>
    Public Property VSalvaWidth As String
        Get
            Return SalvaWidth
        End Get
        Set(ByVal value As String)
            SalvaWidth = value
        End Set
    End Property
    Public Property VSalvaHeight As String
        Get
            Return SalvaHeight
        End Get
        Set(ByVal value As String)
            SalvaHeight = value
        End Set
    End Property

    ''' <summary>
    ''' Normalises typed date text as soon as focus leaves the box.
    ''' </summary>
    Private Sub VDTADOC1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDTADOC1.Leave
        Me.VDTADOC1.Text = FormData(Me.VDTADOC1.Text)
    End Sub

    Private Sub VDTADOC2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDTADOC2.Leave
        Me.VDTADOC2.Text = FormData(Me.VDTADOC2.Text)
    End Sub


    ''' <summary>
    ''' LocationChanged fires repeatedly while the form is dragged, so SalvaStato runs for each
    ''' intermediate position.
    ''' </summary>
    Private Sub FormORDINIC_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Call SalvaStato()
    End Sub

    ''' <summary>
    ''' Starts GeScadenze.exe through the shell, with Ditta as its argument. The path is plain
    ''' concatenation, so ServerDir must already end with a path separator.
    ''' </summary>
    Private Sub BotGestione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotGestione.Click
        Dim newProcess As New System.Diagnostics.Process()
        newProcess.StartInfo.FileName = ServerDir & "GeScadenze.exe"
        newProcess.StartInfo.Arguments = Ditta
        newProcess.StartInfo.UseShellExecute = True
        newProcess.Start()
    End Sub

End Class
