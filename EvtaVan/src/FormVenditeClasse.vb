' Draws a chart of sales value per merchandise category for up to three years, reading stock
' movements through ADO on the shared connection DBR. Compilasql is the entry point: it clears the
' chart and calls CaricaIstogramma once per filled year box. Each of those calls runs one grouped
' query, builds one series, binds it through CaricaChartNET and stores the filters; Compilasql
' then adds a custom legend in the year colours. The lookup buttons fill the filter boxes through
' modal search dialogs whose CambiaProperty events write back the chosen code and description.
' Window position, size and transparency are written to CFGPANEL0F under user, application and
' Progressivo, and that row is deleted when the form closes.
Imports RC = MyRicerca
Imports System.Drawing.Printing
Imports RA = MyRicercaArticoli
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.Cursors
Imports System.Windows.Forms


Public Class FormVenditeClasse
    ''' <summary>
    ''' Filled by Compilasql and pasted unchanged after IN in the sales query, so CaricaIstogramma
    ''' depends on Compilasql having run first.
    ''' </summary>
    Dim StringaTipiCausali As String
    Public XStringaSql As String
    ''' <summary>
    ''' The WithEvents fields let the CambiaProperty handlers below receive the values chosen in a
    ''' dialog. Each lookup button puts a new dialog in the field and disposes it after ShowDialog
    ''' returns.
    ''' </summary>
    Private WithEvents MyRicerca As RC.FRicerca
    Private WithEvents MyRicercaArticoli As RA.FricercaArticoli
    Private blnMoving As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    Private blnClick As Boolean = False
    Private XMouseDownX As Integer
    Private XMouseDownY As Integer
    Private Xresize As Boolean = False
    ''' <summary>
    ''' Together with user and application, identifies this panel's row in CFGPANEL0F; while it is
    ''' zero, SalvaStato writes nothing.
    ''' </summary>
    Public Progressivo As Integer
    Public Trasparente As Boolean
    ''' <summary>
    ''' Form size saved when the search panel opens; it is restored when the panel closes or a chart
    ''' is built.
    ''' </summary>
    Private SalvaWidth As Integer
    Private SalvaHeight As Integer

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here instead of with Handles like MouseMove and MouseUp; without this
        ' line mouseDownPoint would stay empty and dragging would never rotate the chart.
        AddHandler Chart1.MouseDown, AddressOf Chart1_MouseDown
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a quoted SQL literal, for example O'K
    ''' becomes O''K. Every box value placed between quotes in this class passes through here.
    ''' </summary>
    Private Function SqlTesto(ByVal valore As String) As String
        Return Replace(valore, "'", "''")
    End Function

    ''' <summary>
    ''' Copies up to three strings from the dialog into the boxes it names. A blank or space-only
    ''' string leaves its box untouched, so a dialog that returns only a code keeps the description
    ''' already there.
    ''' </summary>
    Private Sub fRicerca_RiceveParametri(ByVal sender As Object, _
    ByVal e As RC.PassaParametri) Handles MyRicerca.CambiaProperty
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
    ''' Unlike the general lookup above, the article dialog's value is written even when it is
    ''' blank.
    ''' </summary>
    Private Sub fRicercaArticoli_RiceveParametri(ByVal sender As Object, _
    ByVal e As RA.PassaParametri) Handles MyRicercaArticoli.CambiaProperty

        e.ValoreNomeCampo.Text = e.ValoreStringa
        e.ValoreNomeCampo.Text = e.ValoreStringa
        Select Case e.ValoreNomeCampo.Name

            Case "VAcodice"

        End Select
    End Sub

    ''' <summary>
    ''' Builds one series, named Serie, for the year Anno. It sets the date range, picks the year
    ''' colour and the chart type, and runs one query summing sales value per category. It then
    ''' turns each row into a point and finally saves the filters to the panel row. When no row has
    ''' a category it returns before both the "other" point and the filter save.
    ''' </summary>
    Sub CaricaIstogramma(TipoGrafico As String, Anno As String, Serie As String)
        Dim nrecord As Integer
        Dim NumMese As Integer
        ' Points use indexes from 1 upward and slot 0 stays unused, so at most 1000 points fit,
        ' the "other" point included.
        Dim ValoreVenduto(1000) As Double
        Dim TotVenMese(12) As Double
        Dim ValoreAltro As Double
        Dim TotGenerale As Double
        Dim DescrizioneMese(12) As Double
        Dim DescrCateg(1000) As String
        Dim ColoreSeries As Color
        Dim xDataDa As String
        Dim xDataA As String
        Dim dbMio0 As ADODB.Recordset
        Dim mComando As String
        Dim mFiltro As String

        Dim XTitolo As String
        dbMio0 = New ADODB.Recordset
        XTitolo = "Analisi Categorie Merceologiche "
        Application.DoEvents()
        TotGenerale = 0
        ' With no year and the date box holding only its empty mask, there is nothing to query.
        If CType(Anno, String).Trim = "" And Vdata1.Text = "__/__" Then
            Exit Sub
        End If

        ' Vdata1 holds day and month, and the year is appended to it. With Anno A, 15/03 becomes
        ' 15/03/A; a blank Vdata2 makes the end 31/12/A. With Vdata1 unset the whole year is used.
        If Vdata1.Text.Trim <> "__/__" AndAlso Vdata1.Text <> "" AndAlso Vdata1.Text.Trim <> "/" Then
            xDataDa = Vdata1.Text & "/" & Anno
            xDataA = If(Vdata2.Text.Trim <> "__/__" AndAlso Vdata2.Text <> "" AndAlso Vdata2.Text.Trim <> "/", Vdata2.Text & "/" & Anno, "31/12/" & Anno)
        Else
            xDataDa = "01/01/" & Anno
            xDataA = "31/12/" & Anno
        End If
        ' Each year box has its own colour, the same one Compilasql gives the matching legend
        ' item. When two boxes hold the same year, the later test decides the colour.
        If Anno = VANNO.Text.Trim Then
            ColoreSeries = Color.FromArgb(91, 156, 242)
        End If
        If Anno = VANNO2.Text.Trim Then
            ColoreSeries = Color.FromArgb(252, 190, 91)
        End If
        If Anno = VANNO3.Text.Trim Then
            ColoreSeries = Color.FromArgb(228, 90, 12)
        End If
        Dim xMacro As CATEGORIEMERCEOLOGICHE
        Dim ClassCateg As CATEGORIEMERCEOLOGICHE
        Select Case TipoGrafico
            Case "LINE"

            ' A column series with values shown as labels, in a 3D area turned 10 degrees.
            ' IsXValueIndexed places points by index, so category text labels sit at even steps.
            Case "BAR3D"
                Chart1.Series.Add(Serie)
                Chart1.Series(Serie).IsVisibleInLegend = False
                Chart1.Series(Serie).Points.Clear()
                Chart1.Series(Serie).IsXValueIndexed = True
                Chart1.Visible = True
                Chart1.Series(Serie).ChartType = DataVisualization.Charting.SeriesChartType.Column
                Chart1.AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
                Chart1.TextAntiAliasingQuality = DataVisualization.Charting.TextAntiAliasingQuality.High
                Chart1.ChartAreas("Default").Area3DStyle.Rotation = 10
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True
                Chart1.Titles("Title1").Text = XTitolo
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False
                Chart1.Series(Serie).Color = ColoreSeries
                Chart1.Series(Serie).Palette = DataVisualization.Charting.ChartColorPalette.None
                Chart1.Series(Serie).IsValueShownAsLabel = True
                Chart1.ChartAreas("Default").AxisX.IsMarginVisible = True
                Chart1.Series(Serie).CustomProperties = "ShowMarkerLines = true"

            ' Drawn as a doughnut with labels outside; the rounded value is appended to each
            ' category text further down.
            Case "PIE"
                Chart1.Series.Add(Serie)
                Chart1.Series(Serie).Points.Clear()
                Chart1.Series(Serie).IsVisibleInLegend = False
                Chart1.Visible = True
                Chart1.Series(Serie).ChartType = DataVisualization.Charting.SeriesChartType.Doughnut
                Chart1.Series(Serie).Item("DoughnutRadius") = "60"
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False
                Chart1.Series(Serie).Item("PieDrawingStyle") = "Concave"
                Chart1.Series(Serie).Item("PieLabelStyle") = "Outside"
                Chart1.Series(Serie).Palette = DataVisualization.Charting.ChartColorPalette.None
                Application.DoEvents()
        End Select
        Dim XMese As String = NumMese.ToString.PadLeft(2, "0")
        Array.Clear(ValoreVenduto, 0, ValoreVenduto.Length)
        ' Sums quantity times price, negated, per category: a movement with QtMov -3 and PrIva 10
        ' adds 30. The LEFT JOIN keeps movements whose article is missing from the article table;
        ' these group under a null category, which the loop skips.
        mComando = "SELECT [ARTICOLI MAGAZZINO].[cod categoria], Sum((TabellaMovMag.QtMov * TabellaMovMag.PrIva)*-1) AS TotaleValore "
        mComando = mComando & " FROM TabellaMovMag LEFT JOIN [ARTICOLI MAGAZZINO] ON TabellaMovMag.CodArt = [ARTICOLI MAGAZZINO].[cod articolo] "
        ' Only the movement causes in StringaTipiCausali count, and both date limits are
        ' inclusive.
        mComando = mComando & " WHERE TabellaMovMag.CausaleMov IN " & StringaTipiCausali
        mComando = mComando & " AND TabellaMovMag.DataMov >= " & DataConv(xDataDa) & " "
        mComando = mComando & " AND TabellaMovMag.DataMov <= " & DataConv(xDataA) & " "
        If VCodCli1.Text.Trim <> "" Then
            ' Only the articles of the supplier picked are counted.
            mComando = mComando & " and ([ARTICOLI MAGAZZINO].[cod fornitore] = '" & SqlTesto(VCodCli1.Text) & "' ) "
        End If
        ' The article range is applied only when the first code is filled; Codparte2 is then
        ' the upper bound when it is filled too.
        If CodParte1.Text.Trim <> "" Then
            mComando = mComando & " and (TabellaMovMag.Codart >= '" & SqlTesto(CodParte1.Text) & "' ) "
            If Codparte2.Text.Trim <> "" Then mComando = mComando & " And (TabellaMovMag.Codart <= '" & SqlTesto(Codparte2.Text) & "' ) "
        End If

        ' The three category levels filter independently, so codes from different branches of the
        ' hierarchy give no rows.
        If Vclasse1.Text.Trim <> "" Then
            mComando = mComando & " and ([ARTICOLI MAGAZZINO].CodCat_1 = '" & SqlTesto(Vclasse1.Text) & "' ) "
        End If
        If Vclasse2.Text.Trim <> "" Then
            mComando = mComando & " and ([ARTICOLI MAGAZZINO].CodCat_2 = '" & SqlTesto(Vclasse2.Text) & "' ) "
        End If
        If Vclasse3.Text.Trim <> "" Then
            mComando = mComando & " and ([ARTICOLI MAGAZZINO].[cod categoria] = '" & SqlTesto(Vclasse3.Text) & "' ) "
        End If
        If Vmarca.Text.Trim <> "" Then
            mComando = mComando & " and ([ARTICOLI MAGAZZINO].[cod marca] = '" & SqlTesto(Vmarca.Text) & "' ) "
        End If
        If Vstagione.Text.Trim <> "" Then
            mComando = mComando & " and ([ARTICOLI MAGAZZINO].settore = '" & SqlTesto(Vstagione.Text) & "' ) "

        End If
        If Vdeposito.Text.Trim <> "" Then
            mComando = mComando & " and (TabellaMovMag.CodDeposito = '" & SqlTesto(Vdeposito.Text) & "' ) "
        End If

        mComando = mComando & "Group by [ARTICOLI MAGAZZINO].[cod categoria]"
        ' Runs on DBR, the same connection handed to the lookup dialogs.
        dbMio0.Open(mComando, DBR, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Cursor.Current = Cursors.Arrow
        Do Until dbMio0.EOF
            TotGenerale = TotGenerale + dbMio0.Fields("TotaleValore").Value
            If Not IsDBNull(dbMio0.Fields("cod categoria").Value) Then
                ' With no threshold, every category becomes its own point. With a threshold,
                ' categories whose total is below it go into ValoreAltro instead. For example,
                ' threshold 500 and totals 1200, 300 and 150 give one point of 1200 and an "other"
                ' value of 450. A threshold that is not a number makes CDbl raise.
                If VvaloreInferiore.Text.Trim = "" Then
                    nrecord = nrecord + 1
                    ValoreVenduto(nrecord) = Math.Round(dbMio0.Fields("TotaleValore").Value, 0)
                    ClassCateg = New CATEGORIEMERCEOLOGICHE(dbMio0.Fields("cod categoria").Value)
                    ' When TROVATO is true the label is the category's DESCRIZIONE, otherwise the
                    ' raw code. Pie labels also get the rounded value after " - ", while columns
                    ' show the value through IsValueShownAsLabel.
                    If ClassCateg.TROVATO = True Then
                        If TipoGrafico = "PIE" Then
                            DescrCateg(nrecord) = ClassCateg.DESCRIZIONE & " - " & Math.Round(dbMio0.Fields("TotaleValore").Value, 0)
                        Else
                            DescrCateg(nrecord) = ClassCateg.DESCRIZIONE
                        End If

                    Else
                        If TipoGrafico = "PIE" Then
                            DescrCateg(nrecord) = dbMio0.Fields("cod categoria").Value & " - " & Math.Round(dbMio0.Fields("TotaleValore").Value, 0)
                        Else
                            DescrCateg(nrecord) = dbMio0.Fields("cod categoria").Value
                        End If

                    End If
                Else
                    ' Values under the threshold are each rounded before being added, so
                    ' ValoreAltro is a sum of rounded totals.
                    If dbMio0.Fields("TotaleValore").Value < CDbl(VvaloreInferiore.Text) Then
                        ValoreAltro = ValoreAltro + Math.Round(dbMio0.Fields("TotaleValore").Value, 0)
                    Else
                        nrecord = nrecord + 1
                        ValoreVenduto(nrecord) = Math.Round(dbMio0.Fields("TotaleValore").Value, 0)
                        xMacro = New CATEGORIEMERCEOLOGICHE(dbMio0.Fields("cod categoria").Value)
                        If xMacro.TROVATO = True Then
                            If TipoGrafico = "PIE" Then
                                DescrCateg(nrecord) = xMacro.DESCRIZIONE & " - " & Math.Round(dbMio0.Fields("TotaleValore").Value, 0)
                            Else
                                DescrCateg(nrecord) = xMacro.DESCRIZIONE
                            End If

                        Else
                            If TipoGrafico = "PIE" Then
                                DescrCateg(nrecord) = dbMio0.Fields("cod categoria").Value & " - " & Math.Round(dbMio0.Fields("TotaleValore").Value, 0)
                            Else
                                DescrCateg(nrecord) = dbMio0.Fields("cod categoria").Value
                            End If

                        End If
                    End If
                End If

            End If

            dbMio0.MoveNext()
            Application.DoEvents()
            ' The series is rebound after every row with all points gathered so far, so the chart
            ' fills in while DoEvents lets it repaint; the last call carries the full set. Types
            ' other than BAR3D and PIE get no points.
            Select Case TipoGrafico
                Case "BAR3D"
                    CaricaChartNET(DescrCateg, ValoreVenduto, Serie, nrecord)
                Case "PIE"
                    CaricaChartNET(DescrCateg, ValoreVenduto, Serie, nrecord)
            End Select
        Loop
        dbMio0.Close()
        ' Returning here skips both the "other" point and the filter save below.
        If nrecord = 0 Then
            Exit Sub
        End If
        ' The "other" point goes last and only when a threshold is set and some total fell below
        ' it; an "other" sum of exactly zero adds nothing.
        If VvaloreInferiore.Text.Trim <> "" And ValoreAltro <> 0 Then
            nrecord = nrecord + 1
            ValoreVenduto(nrecord) = Math.Round(ValoreAltro, 0)
            DescrCateg(nrecord) = "Altre Categorie - " & Math.Round(ValoreAltro, 0)
            Select Case TipoGrafico
                Case "BAR3D"
                    CaricaChartNET(DescrCateg, ValoreVenduto, Serie, nrecord)
                Case "PIE"
                    CaricaChartNET(DescrCateg, ValoreVenduto, Serie, nrecord)
            End Select
        End If
        Dim nomecampo(10) As String
        Dim Valorecampo(10) As String

        ' All 31 slots start as a single space. Slots 1 to 4 and 6 to 16 then take the years,
        ' article range, supplier, chart type, classes, brand, season, dates and threshold, while
        ' 0, 5 and 17 to 30 stay a space. This slot layout is exactly what SQLAggiornaStringasql
        ' receives.
        Dim filtro(30) As String

        filtro(0) = " "
        filtro(1) = " "
        filtro(2) = " "
        filtro(3) = " "
        filtro(4) = " "
        filtro(5) = " "
        filtro(6) = " "
        filtro(7) = " "
        filtro(8) = " "
        filtro(9) = " "
        filtro(10) = " "
        filtro(11) = " "
        filtro(12) = " "
        filtro(13) = " "
        filtro(14) = " "
        filtro(15) = " "
        filtro(16) = " "
        filtro(17) = " "
        filtro(18) = " "
        filtro(19) = " "
        filtro(20) = " "
        filtro(21) = " "
        filtro(22) = " "
        filtro(23) = " "
        filtro(24) = " "
        filtro(25) = " "
        filtro(26) = " "
        filtro(27) = " "
        filtro(28) = " "
        filtro(29) = " "
        filtro(30) = " "

        filtro(1) = VANNO.Text.Trim
        filtro(2) = CodParte1.Text
        filtro(3) = Codparte2.Text
        filtro(4) = VCodCli1.Text
        filtro(5) = " "
        filtro(6) = TipoGrafico

        filtro(7) = VANNO2.Text.Trim
        filtro(8) = VANNO3.Text.Trim


        filtro(9) = Vclasse1.Text.Trim
        filtro(10) = Vclasse2.Text.Trim
        filtro(11) = Vclasse3.Text.Trim
        filtro(12) = Vmarca.Text.Trim
        filtro(13) = Vstagione.Text.Trim
        filtro(14) = Vdata1.Text
        filtro(15) = Vdata2.Text
        filtro(16) = VvaloreInferiore.Text
        ' User, application and Progressivo form the key of the panel row; the two texts are
        ' quoted and escaped, while Progressivo goes in unquoted.
        nomecampo(0) = "FUSER"
        Valorecampo(0) = "'" & SqlTesto(User) & "'"

        nomecampo(1) = "FAPPLICAZ"
        Valorecampo(1) = "'" & SqlTesto(VTIPOAPPLICAZIONE.Text) & "'"

        nomecampo(2) = "FPROGR"
        Valorecampo(2) = Progressivo

        ' The 2 is the highest index filled in nomecampo and Valorecampo.
        SQLAggiornaStringasql("CFGPANEL0F", nomecampo, Valorecampo, 2, filtro, User, VTIPOAPPLICAZIONE.Text, Progressivo)
    End Sub
    ''' <summary>
    ''' Copies elements 1..NumeroElementi of the source arrays into 0-based arrays, one point per
    ''' element, then binds labels as X and values as Y.
    ''' </summary>
    Sub CaricaChartNET(Legend() As String, valori() As Double, Serie As String, NumeroElementi As Integer)
        Dim Indice As Integer
        ' With NumeroElementi 3, valori(1) to valori(3) go to xValori(0) to xValori(2). With 0
        ' both arrays are empty and the loop does not run; this happens when the first rows have
        ' no category.
        Dim xValori(NumeroElementi - 1) As Double
        Dim xLegend(NumeroElementi - 1) As String
        For Indice = 1 To NumeroElementi
            xValori(Indice - 1) = valori(Indice)
            xLegend(Indice - 1) = Legend(Indice)
        Next Indice
        Chart1.Series(Serie).Points.DataBindXY(xLegend, xValori)
    End Sub

    ''' <summary>
    ''' Saves the window's position, size and a transparency flag to CFGPANEL0F under the user,
    ''' application and Progressivo key. It runs on every move, resize end and opacity toggle.
    ''' </summary>
    Public Sub SalvaStato()
        Dim nomecampo(10) As String
        Dim Valorecampo(10) As String
        If Progressivo = 0 Then
            Exit Sub
        End If
        Dim tmentre As String
        ' The flag is T while the window is half transparent and V otherwise, taken from
        ' Trasparente as it stands at the call.
        If Trasparente = True Then
            tmentre = "T"
        End If
        If Trasparente = False Then
            tmentre = "V"
        End If

        nomecampo(0) = "FUSER"
        Valorecampo(0) = "'" & SqlTesto(User) & "'"

        nomecampo(1) = "FAPPLICAZ"
        Valorecampo(1) = "'" & SqlTesto(VTIPOAPPLICAZIONE.Text) & "'"

        nomecampo(2) = "FPROGR"
        Valorecampo(2) = Progressivo

        SQLScrivi("CFGPANEL0F", nomecampo, Valorecampo, 2, User, VTIPOAPPLICAZIONE.Text, Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, tmentre, Progressivo)

    End Sub
    ''' <summary>
    ''' Entry point for drawing; a blank type becomes BAR3D. It restores SalvaWidth and SalvaHeight,
    ''' which must already be set by ApriSelezioneDocumenti or VSalvaWidth and VSalvaHeight;
    ''' otherwise they are still zero.
    ''' </summary>
    Public Sub Compilasql(TipoGrafico As String)

        If TipoGrafico.Trim = "" Then TipoGrafico = "BAR3D"
        Dim NewSize As New Size(SalvaWidth, SalvaHeight)
        Me.Size = NewSize
        BoxRicerca.Visible = False
        Dim dbMio As ADODB.Recordset
        Dim xLegend As DataVisualization.Charting.Legend
        Dim xChart1Legend As DataVisualization.Charting.LegendItem
        Dim xChart2Legend As DataVisualization.Charting.LegendItem
        Dim xChart3Legend As DataVisualization.Charting.LegendItem
        Dim mComando, mFiltro As String
        ' The cause list must be loaded before CaricaIstogramma, which pastes it into its WHERE
        ' clause.
        StringaTipiCausali = TipiCausaliAbilitate("VENDUTOCLASSE")
        ' Clearing first keeps the series names added by CaricaIstogramma from clashing with those
        ' of an earlier run.
        Chart1.Series.Clear()
        Chart1.Legends.Clear()
        ' Years are loaded third, second, first, so Series3 is added first. Each year box maps to
        ' a fixed series name and colour.
        If VANNO3.Text.Trim.Trim <> "" Then
            CaricaIstogramma(TipoGrafico, VANNO3.Text.Trim, "Series3")
        End If
        If VANNO2.Text.Trim.Trim <> "" Then
            CaricaIstogramma(TipoGrafico, VANNO2.Text.Trim, "Series2")
        End If
        If VANNO.Text.Trim.Trim <> "" Then
            CaricaIstogramma(TipoGrafico, VANNO.Text.Trim, "Series1")
        End If


        ' Every series hides itself from the legend, so one custom legend is built with an item
        ' per filled year, in the same colours CaricaIstogramma uses.
        Chart1.Legends.Clear()
        'Legenda Grafico
        xChart1Legend = New DataVisualization.Charting.LegendItem
        xChart2Legend = New DataVisualization.Charting.LegendItem
        xChart3Legend = New DataVisualization.Charting.LegendItem
        xLegend = New DataVisualization.Charting.Legend
        If VANNO.Text.Trim <> "" Then
            xChart1Legend.Color = Color.FromArgb(91, 156, 242)
            xChart1Legend.Name = VANNO.Text.Trim
            xLegend.CustomItems.Add(xChart1Legend)
        End If
        If VANNO2.Text.Trim <> "" Then
            xChart2Legend.Color = Color.FromArgb(252, 190, 91)
            xChart2Legend.Name = VANNO2.Text.Trim
            xLegend.CustomItems.Add(xChart2Legend)
        End If
        If VANNO3.Text.Trim <> "" Then
            xChart3Legend.Color = Color.FromArgb(228, 90, 12)
            xChart3Legend.Name = VANNO3.Text.Trim
            xLegend.CustomItems.Add(xChart3Legend)
        End If

        xLegend.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        xLegend.BackColor = Color.Transparent
        xLegend.IsTextAutoFit = False
        xLegend.Position.Auto = True
        xLegend.BorderColor = Color.Black
        xLegend.BorderWidth = 1
        xLegend.BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
        xLegend.ShadowOffset = 1
        ' Only these types get the legend. 3DSPINE is listed although CaricaIstogramma draws no
        ' points for it.
        Select Case TipoGrafico
            Case "BAR3D"
                Chart1.Legends.Add(xLegend)
            Case "3DSPINE"
                Chart1.Legends.Add(xLegend)
            Case "PIE"
                Chart1.Legends.Add(xLegend)
        End Select
    End Sub
    ''' <summary>
    ''' Toggles the search panel. Opening saves the current size, grows the form to 789 by 547 and
    ''' blanks the description boxes; the codes stay, so earlier filters still apply. Closing
    ''' restores the saved size.
    ''' </summary>
    Public Sub ApriSelezioneDocumenti()
        If BoxRicerca.Visible = True Then
            Dim NewSize As New Size(SalvaWidth, SalvaHeight)
            Me.Size = NewSize
            BoxRicerca.Visible = False
            BnuovaRicerca.Visible = False
        Else
            SalvaWidth = Me.Width
            SalvaHeight = Me.Height
            Dim NewSize As New Size(789, 547)
            Me.Size = NewSize
            Me.Refresh()
            BoxRicerca.Visible = True
            BnuovaRicerca.Visible = True
            VdesCli.Text = ""
            VDESCLASSE3.Text = ""
            VDESCLASSE2.Text = ""
            VDESCLASSE1.Text = ""
            VdesMArca.Text = ""
            VdesStagione.Text = ""

        End If
    End Sub
    ''' <summary>
    ''' Year lists run from three years before the current year up to the current year. If the
    ''' current year is before 2020, the lists extend up to 2020.
    ''' </summary>
    Private Sub FormOrdiniVendite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim indice As Integer
        For indice = Year(Today) - 3 To Math.Max(2020, Year(Today))
            VANNO.Items.Add(indice)
            VANNO2.Items.Add(indice)
            VANNO3.Items.Add(indice)
        Next indice

        BapriChiudi.ToolTipText = "Minimizza finestra"
        Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        BotCerca.ToolTipText = "Parametri di Ricerca Dati"
        BotStampa.ToolTipText = "Stampa l' Istogramma"
        Chart1.Titles("Title1").Text = "Analisi Venduto per Categorie Merceologica "
    End Sub

    ''' <summary>
    ''' apri is held outside this class. Collapsing shrinks the form to 62 high at half opacity and
    ''' marks it transparent; expanding restores a height of 547 at full opacity. Both then save, so
    ''' the stored flag matches the window.
    ''' </summary>
    Private Sub BapriChiudi_Click(sender As System.Object, e As System.EventArgs) Handles BapriChiudi.Click
        If apri = True Then
            Dim NewSize As New Size(Me.Width, 62)
            Me.Size = NewSize
            apri = False
            BapriChiudi.Image = My.Resources.down
            Me.Opacity = 0.5
            Trasparente = True
            Call SalvaStato()
            BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"
        Else
            Dim NewSize As New Size(Me.Width, 547)
            Me.Size = NewSize
            apri = True
            BapriChiudi.Image = My.Resources.up
            Trasparente = False
            Me.Opacity = 1
            Call SalvaStato()
            BapriChiudi.ToolTipText = "Minimizza finestra"
        End If
    End Sub

    ''' <summary>
    ''' Trasparente is changed before SalvaStato, because that call reads it to choose T or V.
    ''' </summary>
    Private Sub Btrasparente_Click(sender As System.Object, e As System.EventArgs) Handles Btrasparente.Click
        If Trasparente = False Then
            Me.Opacity = 0.5
            Trasparente = True
            Call SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Visibile"
        Else
            Trasparente = False
            Me.Opacity = 1
            Call SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        End If
    End Sub

    ''' <summary>
    ''' Saves once a user resize ends; moves are saved by the LocationChanged handler.
    ''' </summary>
    Private Sub FORM_ResizeEnd(sender As Object, e As System.EventArgs) Handles Me.ResizeEnd
        Call SalvaStato()
    End Sub
    ''' <summary>
    ''' Deletes this panel's CFGPANEL0F row using the same three key fields that SalvaStato and
    ''' CaricaIstogramma write.
    ''' </summary>
    Private Sub FORM_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim nomecampo(10) As String
        Dim Valorecampo(10) As String

        Dim tmentre As String

        tmentre = "C"

        nomecampo(0) = "FUSER"
        Valorecampo(0) = "'" & SqlTesto(User) & "'"

        nomecampo(1) = "FAPPLICAZ"
        Valorecampo(1) = "'" & SqlTesto(VTIPOAPPLICAZIONE.Text) & "'"
        nomecampo(2) = "FPROGR"
        Valorecampo(2) = Progressivo

        SQLCancella("CFGPANEL0F", nomecampo, Valorecampo, 2)
    End Sub

    Private Sub BotCerca_Click(sender As Object, e As EventArgs) Handles BotCerca.Click
        ApriSelezioneDocumenti()
    End Sub


    ''' <summary>
    ''' Supplier lookup: text in VdesCli narrows the list to names starting with it. The chosen code
    ''' goes to VCodCli1 and the name to VdesCli through the CambiaProperty handler.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Comando1 As String
        Comando1 = "SELECT FORNITORI.[cod fornitore], FORNITORI.[rag sociale fornitore], FORNITORI.[indirizzo fornitore], FORNITORI.cap, FORNITORI.città "
        Comando1 += " From FORNITORI "
        If Trim(VdesCli.Text.Trim) <> "" Then
            Comando1 = Comando1 & " Where (FORNITORI.[rag sociale fornitore] Like '" & SqlTesto(Trim(VdesCli.Text)) & "%' ) "
        End If
        Comando1 = Comando1 + " Order by FORNITORI.[rag sociale fornitore]"
        Me.MyRicerca = New RC.FRicerca
        Me.MyRicerca.VstringaSql = Comando1
        Me.MyRicerca.VnomeCampo = VCodCli1
        Me.MyRicerca.VnomeCampo2 = VdesCli
        Me.MyRicerca.VConnection = DBR
        Me.MyRicerca.Vparametri = "Codice Fornitore,S,Ragione Sociale,S,indirizzo,S,CAP ,S,Località ,S, ,A, ,S,100,400,400,100,200,0,0"
        Me.MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        Me.MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Article lookups use DB1 instead of DBR and pass a single-space query; this one fills the
    ''' lower code bound and Button2 the upper.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.MyRicercaArticoli = New RA.FricercaArticoli
        Me.MyRicercaArticoli.VstringaSql = " "
        Me.MyRicercaArticoli.VnomeCampo = CodParte1
        Me.MyRicercaArticoli.VConnection = DB1
        Me.MyRicercaArticoli.ShowDialog()
        MyRicercaArticoli.ListView1.Focus()
        Me.MyRicercaArticoli.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.MyRicercaArticoli = New RA.FricercaArticoli
        Me.MyRicercaArticoli.VstringaSql = " "
        Me.MyRicercaArticoli.VnomeCampo = Codparte2
        Me.MyRicercaArticoli.VConnection = DB1
        Me.MyRicercaArticoli.ShowDialog()
        MyRicercaArticoli.ListView1.Focus()
        Me.MyRicercaArticoli.Dispose()
    End Sub
    ''' <summary>
    ''' LocationChanged fires repeatedly while the form is dragged, so SalvaStato runs on each step
    ''' of a move.
    ''' </summary>
    Private Sub FormOrdiniVendite_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles Me.LocationChanged
        Call SalvaStato()
    End Sub
    ''' <summary>
    ''' Only the first year box is required; the second and third add comparison series.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If VANNO.Text = "" Then
            MsgBox("Attenzione Inserire l' Anno")
            Exit Sub
        End If
        Compilasql("BAR3D")
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If VANNO.Text = "" Then
            MsgBox("Attenzione Inserire l' Anno")
            Exit Sub
        End If
        Compilasql("PIE")
    End Sub
    ''' <summary>
    ''' Sets landscape and selects the printer resolution whose Kind is High, the last one if
    ''' several match. Print(True) shows the print dialog first. The chart only becomes visible once
    ''' a BAR3D or PIE series is built.
    ''' </summary>
    Private Sub BotStampa_Click(sender As Object, e As EventArgs) Handles BotStampa.Click
        Dim Indice As PrinterResolution
        If Chart1.Visible = True Then
            Chart1.Printing.PrintDocument.DefaultPageSettings.Landscape = True
            For Each Indice In Chart1.Printing.PrintDocument.PrinterSettings.PrinterResolutions
                If Indice.Kind.ToString = "High" Then
                    Chart1.Printing.PrintDocument.DefaultPageSettings.PrinterResolution = Indice
                End If
            Next
            Chart1.Printing.Print(True)
        End If
    End Sub
    ''' <summary>
    ''' Class 1 lookup. Rows whose code is a single space are left out, and the description box
    ''' narrows by prefix.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim Comando1 As String
        Comando1 = "SELECT TabellaIperCategorie.CodIperCategoria, TabellaIperCategorie.IperCategoria "
        Comando1 = Comando1 + " FROM TabellaIperCategorie "
        Comando1 = Comando1 + " WHERE ((TabellaIperCategorie.CodIperCategoria) <> ' ') "
        If Trim(VDESCLASSE1.Text.Trim) <> "" Then
            Comando1 = Comando1 & " And (TabellaIperCategorie.IperCategoria Like '" & SqlTesto(Trim(VDESCLASSE1.Text)) & "%' ) "
        End If
        Comando1 += " Order by IperCategoria"

        Me.MyRicerca = New RC.FRicerca
        Me.MyRicerca.VstringaSql = Comando1
        Me.MyRicerca.VnomeCampo = Vclasse1
        Me.MyRicerca.VnomeCampo2 = VDESCLASSE1
        Me.MyRicerca.VConnection = DBR
        Me.MyRicerca.Vparametri = "Codice Classe 1,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        Me.MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        Me.MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' When Vclasse1 is filled, the class 2 list only holds entries under it; class 3 is narrowed
    ''' the same way by Vclasse2, so levels are best picked from 1 down.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        Dim Comando1 As String
        Comando1 = "SELECT [X TABELLA MACROCATEGORIE].macrocategoria, [X TABELLA MACROCATEGORIE].DescMacro "
        Comando1 += " FROM [X TABELLA MACROCATEGORIE] "
        Comando1 = Comando1 + " WHERE (([X TABELLA MACROCATEGORIE].macrocategoria) <> ' ') "

        If Trim(VDESCLASSE2.Text.Trim) <> "" Then
            Comando1 = Comando1 & " And (([X TABELLA MACROCATEGORIE].DescMacro) Like '" & SqlTesto(VDESCLASSE2.Text) & "%') "
        End If
        If Trim(Vclasse1.Text.Trim) <> "" Then
            Comando1 = Comando1 & " And (([X TABELLA MACROCATEGORIE].CodIperCategoria = '" & SqlTesto(Trim(Vclasse1.Text)) & "' )) "
        End If
        Comando1 = Comando1 + " Order by DescMacro"

        Me.MyRicerca = New RC.FRicerca
        Me.MyRicerca.VstringaSql = Comando1
        Me.MyRicerca.VnomeCampo = Vclasse2
        Me.MyRicerca.VnomeCampo2 = VDESCLASSE2
        Me.MyRicerca.VConnection = DBR
        Me.MyRicerca.Vparametri = "Codice Classe 2,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        Me.MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        Me.MyRicerca.Dispose()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim Comando1 As String
        Comando1 = "SELECT [CATEGORIE MERCEOLOGICHE].[cod categoria], [CATEGORIE MERCEOLOGICHE].descrizione "
        Comando1 += " FROM [CATEGORIE MERCEOLOGICHE] "
        Comando1 = Comando1 + " WHERE (([CATEGORIE MERCEOLOGICHE].[cod categoria]) <> ' ') "

        If Trim(VDESCLASSE3.Text.Trim) <> "" Then
            Comando1 = Comando1 & " And (([CATEGORIE MERCEOLOGICHE].descrizione) Like '" & SqlTesto(VDESCLASSE3.Text) & "%') "
        End If
        If Trim(Vclasse2.Text.Trim) <> "" Then
            Comando1 = Comando1 & " And (([CATEGORIE MERCEOLOGICHE].macrocategoria) = '" & SqlTesto(Vclasse2.Text) & "') "
        End If
        Comando1 = Comando1 + " Order by macrocategoria"

        Me.MyRicerca = New RC.FRicerca
        Me.MyRicerca.VstringaSql = Comando1
        Me.MyRicerca.VnomeCampo = Vclasse3
        Me.MyRicerca.VnomeCampo2 = VDESCLASSE3
        Me.MyRicerca.VConnection = DBR
        Me.MyRicerca.Vparametri = "Codice Classe 3,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        Me.MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        Me.MyRicerca.Dispose()
    End Sub


    ''' <summary>
    ''' Brand lookup; the chosen code goes to Vmarca and the name to VdesMArca.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim Comando1 As String
        Comando1 = "SELECT MARCHE.[cod marca], MARCHE.marca "
        Comando1 += " FROM MARCHE "
        If Trim(VdesMArca.Text.Trim) <> "" Then
            Comando1 = Comando1 & " WHERE ((MARCHE.marca) Like '" & SqlTesto(VdesMArca.Text) & "%') "
        End If
        Comando1 += " Order by marca"
        Me.MyRicerca = New RC.FRicerca
        Me.MyRicerca.VstringaSql = Comando1
        Me.MyRicerca.VnomeCampo = Vmarca
        Me.MyRicerca.VnomeCampo2 = VdesMArca
        Me.MyRicerca.VConnection = DBR
        Me.MyRicerca.Vparametri = "Marca 1,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        Me.MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        Me.MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Season lookup on the sector table, filling Vstagione, which the sales query compares with
    ''' the article's settore.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim Comando1 As String
        Comando1 = "SELECT [X TABELLA SETTORE].settore, [X TABELLA SETTORE].SettoreDe "
        Comando1 += " FROM [X TABELLA SETTORE] "
        If Trim(VdesStagione.Text.Trim) <> "" Then
            Comando1 = Comando1 & " WHERE (([X TABELLA SETTORE].SettoreDe) Like '" & SqlTesto(VdesStagione.Text) & "%') "
        End If
        Comando1 += " Order by SettoreDe"
        Me.MyRicerca = New RC.FRicerca
        Me.MyRicerca.VstringaSql = Comando1
        Me.MyRicerca.VnomeCampo = Vstagione
        Me.MyRicerca.VnomeCampo2 = VdesStagione
        Me.MyRicerca.VConnection = DBR
        Me.MyRicerca.Vparametri = "Stagione,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        Me.MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        Me.MyRicerca.Dispose()
    End Sub
    ''' <summary>
    ''' DBR is declared outside this class, so the setter replaces the connection used by every
    ''' query here and given to the lookup dialogs.
    ''' </summary>
    Public Property VConnection() As ADODB.Connection
        Get
            VConnection = DBR
        End Get
        Set(ByVal value As ADODB.Connection)
            DBR = value
        End Set
    End Property

    Public Property VConnection2() As ADODB.Connection
        Get
            VConnection2 = DBR2
        End Get
        Set(ByVal value As ADODB.Connection)
            DBR2 = value
        End Set
    End Property
    Public Property VstringaSql() As String
        Get
            VstringaSql = XStringaSql
        End Get
        Set(ByVal value As String)
            XStringaSql = value
        End Set
    End Property

    Public Property VTipoConnessione() As String
        Get
            VTipoConnessione = TipoConnessione
        End Get
        Set(ByVal value As String)
            TipoConnessione = value
        End Set
    End Property

    ''' <summary>
    ''' The property is text over the integer Progressivo, so an assigned value must convert to a
    ''' number; VSalvaWidth and VSalvaHeight work the same way.
    ''' </summary>
    Public Property Vprogr() As String
        Get
            Vprogr = Progressivo
        End Get
        Set(ByVal value As String)
            Progressivo = value
        End Set
    End Property

    Public Property VTrasparente() As Boolean
        Get
            VTrasparente = Trasparente
        End Get
        Set(ByVal value As Boolean)
            Trasparente = value
        End Set
    End Property

    Public Property VSalvaWidth() As String
        Get
            VSalvaWidth = SalvaWidth
        End Get
        Set(ByVal value As String)
            SalvaWidth = value
        End Set
    End Property

    Public Property VSalvaHeight() As String
        Get
            VSalvaHeight = SalvaHeight
        End Get
        Set(ByVal value As String)
            SalvaHeight = value
        End Set
    End Property

    ''' <summary>
    ''' Empty means no drag is in progress; MouseDown sets the point and MouseUp clears it.
    ''' </summary>
    Private mouseDownPoint As System.Drawing.Point = System.Drawing.Point.Empty
    Private origRotation As Integer = 0
    Private origInclination As Integer = 0
    ''' <summary>
    ''' Angles are recomputed from the values saved at mouse-down plus the total distance moved, so
    ''' dragging back returns to the start. Moving left gives a positive dx and adds one degree per
    ''' pixel, wrapping from 180 to -180. From 178, five pixels left step through 179, 180, -179,
    ''' -178 and ends at -177.
    ''' </summary>
    Private Sub Chart1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Chart1.MouseMove
        Dim i As Integer
        Dim xCount As Integer
        If (Not mouseDownPoint.IsEmpty) Then

            ' Change the 3D rotate angle
            Dim dx As Integer = mouseDownPoint.X - e.X
            Dim maxRotateChange As Integer = 10
            Dim newRotation As Integer = origRotation
            i = 0
            Do While i <> dx
                If (dx > 0) Then
                    If (newRotation >= 180) Then
                        newRotation = -180
                    End If
                    newRotation += 1
                Else
                    If (newRotation <= -180) Then
                        newRotation = 180
                    End If
                    newRotation -= 1
                End If
                i += If(dx > 0, 1, -1)
            Loop

            Chart1.ChartAreas(0).Area3DStyle.Rotation = newRotation

            ' Change the 3D inclination angle
            Dim dy As Integer = e.Y - mouseDownPoint.Y
            Dim maxInclinationChange As Integer = 10
            Dim newInclination As Integer = origInclination
            i = 0
            Do While i <> dy
                If (dy > 0) Then
                    If (newInclination >= 90) Then
                        newInclination = -90
                    End If
                    newInclination += 1
                Else
                    If (newInclination <= -90) Then
                        newInclination = 90
                    End If
                    newInclination -= 1
                End If
                i += If(dy > 0, 1, -1)
            Loop
            Chart1.ChartAreas(0).Area3DStyle.Inclination = newInclination
            ' Invalidate then Update repaints at once instead of waiting for the next paint cycle.
            Chart1.Invalidate()
            Chart1.Update()
        End If
    End Sub

    Private Sub Chart1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mouseDownPoint = New Point(e.X, e.Y)
        origRotation = Chart1.ChartAreas(0).Area3DStyle.Rotation
        origInclination = Chart1.ChartAreas(0).Area3DStyle.Inclination
    End Sub

    Private Sub Chart1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Chart1.MouseUp
        Chart1.Cursor = System.Windows.Forms.Cursors.Hand
        mouseDownPoint = System.Drawing.Point.Empty
    End Sub

    ''' <summary>
    ''' Deposit lookup filling Vdeposito, which the sales query compares with the movement's
    ''' CodDeposito.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim Comando1 As String
        Comando1 = "SELECT TAbellaDepositi.IdDep, TAbellaDepositi.Deposito "
        Comando1 += " FROM TAbellaDepositi "
        If Trim(VdesDeposito.Text.Trim) <> "" Then
            Comando1 = Comando1 & " WHERE ((TAbellaDepositi.Deposito) Like '" & SqlTesto(VdesDeposito.Text) & "%') "
        End If
        Comando1 += " Order by Deposito"
        Me.MyRicerca = New RC.FRicerca
        Me.MyRicerca.VstringaSql = Comando1
        Me.MyRicerca.VnomeCampo = Vdeposito
        Me.MyRicerca.VnomeCampo2 = VdesDeposito
        Me.MyRicerca.VConnection = DBR
        Me.MyRicerca.Vparametri = "Deposito,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        Me.MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        Me.MyRicerca.Dispose()
    End Sub

    Private Sub BnuovaRicerca_Click(sender As Object, e As EventArgs) Handles BnuovaRicerca.Click
        NuovaRicerca()
    End Sub

    ''' <summary>
    ''' Clears codes, descriptions, years, dates and threshold, so the next chart starts with no
    ''' filters.
    ''' </summary>
    Sub NuovaRicerca()
        VdesCli.Text = ""
        VDESCLASSE3.Text = ""
        VDESCLASSE2.Text = ""
        VDESCLASSE1.Text = ""
        VdesMArca.Text = ""
        VdesStagione.Text = ""
        VANNO.Text = ""
        VANNO2.Text = ""
        VANNO3.Text = ""
        Vdata1.Text = ""
        Vdata2.Text = ""
        VCodCli1.Text = ""
        CodParte1.Text = ""
        Codparte2.Text = ""
        Vclasse3.Text = ""
        Vclasse2.Text = ""
        Vclasse1.Text = ""
        Vmarca.Text = ""
        Vstagione.Text = ""
        Vdeposito.Text = ""
        VvaloreInferiore.Text = ""

    End Sub
    ''' <summary>
    ''' Blanking a code also blanks its description, so the panel shows no name for a filter that no
    ''' longer applies; the handlers below do the same for each lookup pair.
    ''' </summary>
    Private Sub VCodCli1_Leave(sender As Object, e As EventArgs) Handles VCodCli1.Leave
        If VCodCli1.Text.Trim = "" Then
            VdesCli.Text = ""
        End If
    End Sub
    Private Sub Vclasse3_Leave(sender As Object, e As EventArgs) Handles Vclasse3.Leave
        If Vclasse3.Text.Trim = "" Then
            VDESCLASSE3.Text = ""
        End If
    End Sub

    Private Sub Vclasse2_Leave(sender As Object, e As EventArgs) Handles Vclasse2.Leave
        If Vclasse2.Text.Trim = "" Then
            VDESCLASSE2.Text = ""
        End If
    End Sub

    Private Sub Vclasse1_Leave(sender As Object, e As EventArgs) Handles Vclasse1.Leave
        If Vclasse1.Text.Trim = "" Then
            VDESCLASSE1.Text = ""
        End If
    End Sub

    Private Sub Vmarca_Leave(sender As Object, e As EventArgs) Handles Vmarca.Leave
        If Vmarca.Text.Trim = "" Then
            VdesMArca.Text = ""
        End If
    End Sub

    Private Sub Vstagione_Leave(sender As Object, e As EventArgs) Handles Vstagione.Leave
        If Vstagione.Text.Trim = "" Then
            VdesStagione.Text = ""
        End If
    End Sub

    Private Sub Vdeposito_Leave(sender As Object, e As EventArgs) Handles Vdeposito.Leave
        If Vdeposito.Text.Trim = "" Then
            VdesDeposito.Text = ""
        End If
    End Sub
End Class
