' Charts a customer's ordered value for each month of one year, and keeps the window's layout in
' the CFGPANEL0F table. Filters are typed into the BoXRicerca panel. Button3 then calls
' CompilaSQL, which runs one aggregate query per month against RIGORDC0F on the shared connection
' DBR, fills slots 1 to 12 of an array, and hands it to CaricaChart to draw. SalvaStato writes
' position, size and transparency under the key user, application and Progressivo; closing the
' form deletes that row. Lookup buttons open MyRicerca dialogs, whose CambiaProperty event writes
' the chosen values back into the filter boxes.
Option Strict Off
Option Explicit On
Imports ADODB
Imports Super2d3dGraphLibrary
Public Class FormChartOrdini
    ''' <summary>
    ''' Read and written only through the VstringaSql property in this form.
    ''' </summary>
    Public XStringaSql As String
    Private blnMoving As Boolean = False       'Flag che segnala se la finestra è in movimento
    Private MouseDownX As Integer              'Indica dove è stato premuto il mouse
    Private MouseDownY As Integer
    Private blnClick As Boolean = False
    Private XMouseDownX As Integer              'Indica dove è stato premuto il mouse
    Private XMouseDownY As Integer
    Dim Xresize As Boolean = False
    ''' <summary>
    ''' Declared WithEvents so the CambiaProperty handler fires. Each lookup button assigns a fresh
    ''' instance, and the handler binds to that instance.
    ''' </summary>
    WithEvents MyRicerca As MyRicerca.FRicerca
    ''' <summary>
    ''' Third part of the CFGPANEL0F key, after user and application. Callers set it through Vprogr.
    ''' </summary>
    Public Progressivo As Integer
    Public Trasparente As Boolean
    ''' <summary>
    ''' The window size saved just before the search panel opens. Closing the panel or running the
    ''' query restores it.
    ''' </summary>
    Dim SalvaWidth, SalvaHeight As Integer

    ''' <summary>
    ''' Copies up to three returned strings into the text boxes the dialog names. A blank string
    ''' leaves its box unchanged, so a lookup that returns only a code keeps whatever the other
    ''' boxes hold.
    ''' </summary>
    Private Sub fRicerca_RiceveParametri(ByVal sender As Object, ByVal e As MyRicerca.PassaParametri) Handles MyRicerca.CambiaProperty
        If e.ValoreStringa.Trim <> "" Then e.ValoreNomeCampo.Text = e.ValoreStringa
        If e.ValoreStringa2.Trim <> "" Then e.ValoreNomeCampo2.Text = e.ValoreStringa2
        If e.ValoreStringa3.Trim <> "" Then e.ValoreNomeCampo3.Text = e.ValoreStringa3
    End Sub

    ''' <summary>
    ''' Toggles the search panel. The current size is saved before the window shrinks to 840 x 300,
    ''' so the matching close puts back exactly that size.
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
    ''' Collapses the window to 62 pixels high at half opacity, or expands it to a fixed height of
    ''' 411, whatever its height was before. Trasparente is set before SalvaStato, so the stored T/V
    ''' flag matches the new opacity.
    ''' </summary>
    Private Sub BapriChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BapriChiudi.Click
        If Apri Then
            Me.Size = New Size(Me.Width, 62)
            Apri = Not Apri
            BapriChiudi.Image = My.Resources.down
            Me.Opacity = 0.5
            Trasparente = True
            SalvaStato()
            BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"
        Else
            Me.Size = New Size(Me.Width, 411)
            Apri = Not Apri
            BapriChiudi.Image = My.Resources.up
            Trasparente = False
            Me.Opacity = 1
            SalvaStato()
            BapriChiudi.ToolTipText = "Minimizza finestra"

        End If
    End Sub
    ''' <summary>
    ''' Switches opacity between 0.5 and 1, independently of the collapsed state. Collapsing also
    ''' sets Trasparente, so after a collapse the next click here makes the window opaque again.
    ''' </summary>
    Private Sub Btrasparente_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btrasparente.Click
        If Trasparente = False Then
            Me.Opacity = 0.5
            Trasparente = True
            SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Visibile"
        Else
            Trasparente = False
            Me.Opacity = 1
            SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        End If

    End Sub
    Private Sub FormChartOrdini_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        BapriChiudi.ToolTipText = "Minimizza finestra"
        Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        BotCerca.ToolTipText = "Parametri di Ricerca Dati"

    End Sub

    Private Sub FORM_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        SalvaStato()

    End Sub
    ''' <summary>
    ''' Saves the current layout. The first three array slots hold the key columns. User and
    ''' application are wrapped in quotes as text, while Progressivo goes in bare as a number. The 2
    ''' passed alongside equals the highest filled index.
    ''' </summary>
    Public Sub SalvaStato()
        Dim NomeFile As String
        Dim ArrCampi(10), ArrDati(10) As String
        Dim VTrasp As String

        ' Transparency is stored as one letter: T when half transparent, V when opaque.
        If Trasparente Then VTrasp = "T"
        If Not Trasparente Then VTrasp = "V"

        ArrCampi(0) = "FUSER"
        ArrDati(0) = "'" & User & "'"
        ArrCampi(1) = "FAPPLICAZ"
        ArrDati(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        ArrCampi(2) = "FPROGR"
        ArrDati(2) = Progressivo

        NomeFile = "CFGPANEL0F"
        Call SQLScrivi(NomeFile, ArrCampi, ArrDati, 2, User, VTIPOAPPLICAZIONE.Text, Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, VTrasp, Progressivo)
    End Sub

    ''' <summary>
    ''' Deletes the configuration row under the same three-part key SalvaStato writes, so the layout
    ''' of a closed panel is not kept.
    ''' </summary>
    Private Sub FORM_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim NomeFile As String
        Dim ArrCampi(10), ArrDati(10) As String

        Dim XInstallato As String
        XInstallato = "C"


        ArrCampi(0) = "FUSER"
        ArrDati(0) = "'" & User & "'"
        ArrCampi(1) = "FAPPLICAZ"
        ArrDati(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        ArrCampi(2) = "FPROGR"
        ArrDati(2) = Progressivo

        NomeFile = "CFGPANEL0F"
        Call SQLCancella(NomeFile, ArrCampi, ArrDati, 2)

    End Sub

    Private Sub BotCerca_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotCerca.Click
        ApriSelezioneDocumenti()

    End Sub

    ''' <summary>
    ''' Restores the size and hides the panel before querying. CompilaSQL exits early when no rows
    ''' come back, and without this step the panel would then stay open.
    ''' </summary>
    Private Sub Button3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button3.Click
        Me.Size = New Size(SalvaWidth, SalvaHeight)
        BoXRicerca.Visible = False
        CompilaSQL()
    End Sub
''' <summary>
''' Normalises the filter boxes, builds and runs twelve monthly SUM queries, draws the result, and
''' saves the filters used. Each array has 13 slots so it can be indexed by month number 1 to 12;
''' slot 0 stays unused.
''' </summary>
Public Sub CompilaSQL()
    Dim RsTemp As New Recordset
    Dim Conta, CodAnno As Integer
    Dim SQLW As String
    Dim XnumMese As Integer
    Dim XmeseX As String
    Dim strapp As String
    Dim Xdocumento As String
    Dim M, SqlOrderBy As String
    Dim ValoreTemp, ValoreTempMese, AssT, Tempe As Double
    Dim ValoreMese, ValoreMeseOrdinato As Double
    Dim ArrMesiD(12), ArrMesiT2(12), ArrMesiT3(12) As Double
    Dim ArrMesiS(12) As String
    Dim DataIniziale, DataFinale, DataInizialeRicerca, DataFinaleRicerca As Date
    Dim XdataW As String
    Dim dataMese2 As Date
    Dim timbCons As Boolean

    Dim mesi As String() = {"Gen", "Feb", "Mar", "Apr", "Mag", "Giu", "Lug", "Ago", "Set", "Ott", "Nov", "Dic"}

    'ARRAY PER NOMI MESI COLONNE 


    If Trim(VnrDoc1.Text) <> "" And Trim(VnrDoc2.Text) = "" Then VnrDoc2.Text = VnrDoc1.Text
    ' When only one end of a range is given, the other is filled in: a lone lower doc number is
    ' copied to the upper, and a lone upper gets "000001" as its lower bound. This matters because
    ' each filter below is applied only when its upper box is non-empty.
    If Trim(VnrDoc2.Text) <> "" And Trim(VnrDoc1.Text) = "" Then VnrDoc1.Text = "000001"
    If Trim(VBNrVostroRif1.Text) <> "" And Trim(VBNrVostroRif2.Text) = "" Then VBNrVostroRif2.Text = VBNrVostroRif1.Text
    ' An empty year defaults to the current year.
    If VANNO.Text.Trim.Trim = "" Then VANNO.Text = Year(Today())

    If Trim(VTipDoc1.Text) <> "" And Trim(VTipDoc2.Text) = "" Then VTipDoc2.Text = VTipDoc1.Text
    If Trim(VCodCli1.Text) <> "" And Trim(VCodCli2.Text) = "" Then VCodCli2.Text = VCodCli1.Text


    ' Delivery dates are normalised by FormData, and "00.00.00" counts as no date. A blank box
    ' leaves DataIniziale or DataFinale at the Date default.
    VDataPrevistaConsegna1.Text = FormData(VDataPrevistaConsegna1.Text)
    VDataPrevistaConsegna2.Text = FormData(VDataPrevistaConsegna2.Text)
    If Trim(VDataPrevistaConsegna1.Text) <> "" And Trim(VDataPrevistaConsegna2.Text) = "" Then VDataPrevistaConsegna2.Text = VDataPrevistaConsegna1.Text
    If Trim(VDataPrevistaConsegna1.Text) <> "" And VDataPrevistaConsegna1.Text <> "00.00.00" Then DataIniziale = VDataPrevistaConsegna1.Text
    If Trim(VDataPrevistaConsegna2.Text) <> "" And VDataPrevistaConsegna2.Text <> "00.00.00" Then DataFinale = VDataPrevistaConsegna2.Text

    Array.Clear(ArrMesiT2, 0, ArrMesiD.Length)

    ' One query per month. The range runs from day 01 to the last day of that month, in
    ' the year typed in VANNO.
    For XnumMese = 1 To 12
        ' For month 2 in a leap year, XmeseX is "02" and DaysInMonth returns 29. The range
        ' therefore runs from day 01 to day 29 of month 02, written day/month/year and passed to
        ' DataConv.
        XmeseX = XnumMese.ToString.PadLeft(2, "0")
        XdataW = "01" & "/" & XmeseX & "/" & VANNO.Text.Trim
        Dim bufferUtil As String

        ' Under Option Strict Off, VANNO.Text is converted to Integer implicitly, so a non-numeric
        ' year throws here.
        bufferUtil = Date.DaysInMonth(VANNO.Text, XnumMese) & "/" & XmeseX & "/" & VANNO.Text.Trim

        M = "SELECT RIGORDC0F.BDANNO, SUM(RIGORDC0F.BDVALORE) as Qta1 "
        M = M + "FROM RIGORDC0F "
        M = M + "WHERE  BDdataDocumento >= " & DataConv(XdataW) & " "
        M = M + "AND BDdataDocumento <= " & DataConv(bufferUtil) & " "
        ' Client and document numbers go through Val, so text that is not numeric becomes 0.
        ' Document types are quoted, with any single quotes doubled.
        If VCodCli2.Text.Trim <> "" Then M = M + "and (RIGORDC0F.BDcodiceCliente >= " & Val(VCodCli1.Text) & " ) And (RIGORDC0F.BDcodiceCliente <= " & Val(VCodCli2.Text) & " ) "
        If VTipDoc2.Text.Trim <> "" Then M = M + "and (RIGORDC0F.BDtipoDocumento >= '" & Replace(VTipDoc1.Text, "'", "''") & "' ) And (RIGORDC0F.BDtipoDocumento <= '" & Replace(VTipDoc2.Text, "'", "''") & "' ) "
        If VnrDoc2.Text.Trim <> "" Then M = M + "and (RIGORDC0F.BDnumeroInterno >= " & Val(VnrDoc1.Text) & " ) And (RIGORDC0F.BDnumeroInterno <= " & Val(VnrDoc2.Text) & " ) "
        If VDataPrevistaConsegna2.Text <> "" And VDataPrevistaConsegna2.Text <> "00.00.00" Then M = M + "and (RIGORDC0F.BDataPrevistaConsegna >= " & DataConv(DataIniziale) & " ) And (RIGORDC0F.BDataPrevistaConsegna <= " & DataConv(DataFinale) & " ) "

        ' Grouping by BDANNO gives one row per distinct BDANNO in the month's range. If several
        ' come back, the month's slot keeps the last one read.
        M = M + "Group by RIGORDC0F.BDANNO"

        ' The same Recordset object is reused for every month, so it must be closed before the
        ' next Open.
        RsTemp.Open(M, DBR, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)


        'resetto il puntatore del mouse
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Arrow
        ' Conta counts rows across all twelve months. It decides whether anything is drawn.
        While Not RsTemp.EOF
            Conta = Conta + 1
            ValoreMese = ValoreMese + RsTemp.Fields("Qta1").Value
            ArrMesiT2(XnumMese) = RsTemp.Fields("Qta1").Value
            RsTemp.MoveNext()
        End While
        RsTemp.Close()
    Next
    ' If no month returned a row, the method stops here: the previous chart stays as it was and
    ' the filters are not saved.
    If Conta = 0 Then Exit Sub
    Call CaricaChart(mesi, ArrMesiD, ArrMesiT2)
    Super2d3dGraph1.RefreshChart()
    Me.Size = New Size(SalvaWidth, SalvaHeight)
    BoXRicerca.Visible = False


    Dim ArrCampi(10), ArrDati(10) As String

    ' Parameter slots for the saved filters. Slot 0, slot 6 and every slot above 14 keep a single
    ' space. Slots 7/8 and 9/10 both hold the delivery dates.
    Dim ArrParam() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " "}
    ArrParam(1) = VnrDoc1.Text
    ArrParam(2) = VnrDoc2.Text
    ArrParam(3) = VTipDoc1.Text
    ArrParam(4) = VTipDoc2.Text
    ArrParam(5) = VANNO.Text.Trim
    ArrParam(6) = " "

    ArrParam(7) = VDataPrevistaConsegna1.Text
    ArrParam(8) = VDataPrevistaConsegna2.Text
    ArrParam(9) = VDataPrevistaConsegna1.Text
    ArrParam(10) = VDataPrevistaConsegna2.Text
    ArrParam(11) = VBNrVostroRif1.Text
    ArrParam(12) = VBNrVostroRif2.Text
    ArrParam(13) = VCodCli1.Text
    ArrParam(14) = VCodCli2.Text
    ArrCampi(0) = "FUSER"
    ArrDati(0) = "'" & User & "'"
    ArrCampi(1) = "FAPPLICAZ"
    ArrDati(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
    ArrCampi(2) = "FPROGR"
    ArrDati(2) = Progressivo


    ' Stores the filter values in CFGPANEL0F, under the same key SalvaStato uses.
    Call SQLAggiornaStringasql("CFGPANEL0F", ArrCampi, ArrDati, 2, ArrParam, User, VTIPOAPPLICAZIONE.Text, Progressivo)

End Sub
''' <summary>
''' Draws valoriOrdini slots 1 to 12 as a single series. The values go in month order to match
''' ItemsLegend, and slot 0 is never read.
''' </summary>
Public Sub CaricaChart(ByVal Legend() As String, ByVal valori() As Double, ByVal valoriOrdini() As Double)

    With Super2d3dGraph1
        .AutoRefresh = True
        .ItemsLegend = New String() {"Gen", "Feb", "MAr", "Apr", "Mag", "Giu", "Lug", "Ago", "Set", "Ott", "Nov", "Dic"}
        .LicenseeIdentifier = "LICENSEE_ID_PLACEHOLDER"
        .Title = "Analisi Ordinato Clienti "
        .Style = STYLE2D3D.VerticalLine2D
        .SeriesBorderStyle = New Pen() {New Pen(Color.FromArgb(-16777216), 1), New Pen(Color.FromArgb(-16777216), 1)}
        .SeriesColor = New Color() {Color.PeachPuff}
        .SeriesFillStyle = New Brush() {New System.Drawing.SolidBrush(Color.PeachPuff), New System.Drawing.SolidBrush(Color.PowderBlue)}
        .SeriesLegend = New String() {"Ordinato"}
        .SeriesLineStyle = New Pen() {New Pen(Color.FromArgb(-2820473), 3), New Pen(Color.FromArgb(-3238185), 3)}
        .SeriesPictures = New Image() {Nothing, Nothing}
        .ShowXAxis = True
        .ValuesFormat = "0"
        .ValuesLocationStyle = STYLECAPTIONLOCATION.Center
        .YAxisNumericFormat = "0"
        .ShowValues = False

        ' The twelve values are added in January-to-December order and then applied to the chart
        ' control in one step.
        Dim factory2 As New SeriesFactory()

        factory2.AddValue(valoriOrdini(1))
        factory2.AddValue(valoriOrdini(2))
        factory2.AddValue(valoriOrdini(3))
        factory2.AddValue(valoriOrdini(4))
        factory2.AddValue(valoriOrdini(5))
        factory2.AddValue(valoriOrdini(6))
        factory2.AddValue(valoriOrdini(7))
        factory2.AddValue(valoriOrdini(8))
        factory2.AddValue(valoriOrdini(9))
        factory2.AddValue(valoriOrdini(10))
        factory2.AddValue(valoriOrdini(11))
        factory2.AddValue(valoriOrdini(12))
        factory2.ApplyTo(Super2d3dGraph1)
        .Refresh()
    End With

End Sub
    ''' <summary>
    ''' Opens the document-type lookup for the lower bound; Button4 does the same for the upper
    ''' bound. ShowDialog blocks until the dialog closes, and the instance is disposed straight
    ''' after.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        'TABELLE0F 
        Dim sqlstringa As String
        sqlstringa = "Select Tkey,Tdescrizione From TABELLE0F Where (" _
        & "Ttipo = 'TIPO DOCUMENTO' " _
        & ") Order by Tkey"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = sqlstringa
        MyRicerca.VnomeCampo = VTipDoc1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Tipo Documento,S,Descrizione,S, ,S, ,S, ,S, ,S, ,S,150,300,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        'TABELLE0F 
        Dim sqlstringa As String
        sqlstringa = "Select Tkey,Tdescrizione From TABELLE0F Where (" _
        & "Ttipo = 'TIPO DOCUMENTO' " _
        & ") Order by Tkey"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = sqlstringa
        MyRicerca.VnomeCampo = VTipDoc2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Tipo Documento,S,Descrizione,S, ,S, ,S, ,S, ,S, ,S,150,300,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' The client lookup is prefiltered with LIKE on whatever is already typed. An empty box lists
    ''' every client; quotes are doubled to keep the literal intact.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        'VCLIENTI0F
        Dim sqlstringa As String
        sqlstringa = "Select Ccodice,CragSoc1,CragSoc2 From CLIENTI0F Where (Ccodice Like '" & Replace(Trim(VCodCli1.Text), "'", "''") & "%' " _
        & ") Order by Ccodice"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = sqlstringa
        MyRicerca.VnomeCampo = VCodCli1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Cliente S,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,A, ,S,150,400,400,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        'VCLIENTI0F
        Dim sqlstringa As String
        sqlstringa = "Select Ccodice,CragSoc1,CragSoc2 From CLIENTI0F Where (Ccodice Like '" & Replace(Trim(VCodCli2.Text), "'", "''") & "%' " _
        & ") Order by Ccodice"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = sqlstringa
        MyRicerca.VnomeCampo = VCodCli2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Cliente S,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,A, ,S,150,400,400,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' The picker's date becomes text through an implicit conversion, so its format follows the
    ''' current culture. The Leave handlers later pass it through FormData.
    ''' </summary>
    Private Sub XdataFatturaFine_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XdataFatturaFine.ValueChanged
        VDataPrevistaConsegna2.Text = XdataFatturaFine.Value.Date
    End Sub

    Private Sub XdataFatturaInizio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XdataFatturaInizio.ValueChanged
        VDataPrevistaConsegna1.Text = XdataFatturaInizio.Value.Date
    End Sub

    ''' <summary>
    ''' Sets the shared DBR connection that every query and lookup in this form uses.
    ''' </summary>
    Property VConnection() As Connection
        Get
            VConnection = DBR
        End Get
        Set(ByVal value As Connection)
            DBR = value
        End Set
    End Property

    Property VstringaSql() As String
        Get
            VstringaSql = XStringaSql
        End Get
        Set(ByVal value As String)
            XStringaSql = value
        End Set
    End Property
    Property VTipoConnessione() As String
        Get
            VTipoConnessione = TipoConnessione
        End Get
        Set(ByVal value As String)
            TipoConnessione = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes Progressivo as a string. Setting a non-numeric value throws during the implicit
    ''' conversion.
    ''' </summary>
    Property Vprogr() As String
        Get
            Vprogr = Progressivo
        End Get
        Set(ByVal value As String)
            Progressivo = value
        End Set
    End Property
    Property VTrasparente() As Boolean
        Get
            VTrasparente = Trasparente
        End Get
        Set(ByVal value As Boolean)
            Trasparente = value
        End Set
    End Property
    ''' <summary>
    ''' Lets a caller preset the restore width, so closing the panel or running a search has a known
    ''' size to return to even before the panel was ever opened.
    ''' </summary>
    Property VSalvaWidth() As String
        Get
            VSalvaWidth = SalvaWidth
        End Get
        Set(ByVal value As String)
            SalvaWidth = value
        End Set
    End Property
    Property VSalvaHeight() As String
        Get
            VSalvaHeight = SalvaHeight
        End Get
        Set(ByVal value As String)
            SalvaHeight = value
        End Set
    End Property
    ''' <summary>
    ''' Normalises a typed date as soon as the box loses focus. CompilaSQL applies the same
    ''' normalisation again before querying.
    ''' </summary>
    Private Sub VDataPrevistaConsegna1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDataPrevistaConsegna1.Leave
        VDataPrevistaConsegna1.Text = FormData(VDataPrevistaConsegna1.Text)
    End Sub

    Private Sub VDataPrevistaConsegna2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDataPrevistaConsegna2.Leave
        VDataPrevistaConsegna2.Text = FormData(VDataPrevistaConsegna2.Text)
    End Sub

    ''' <summary>
    ''' Fires on every change of position, so dragging the window writes the layout many times.
    ''' </summary>
    Private Sub FormORDINIC_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        SalvaStato()

    End Sub
End Class
