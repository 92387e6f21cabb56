' Charts the value of stock movements for each hour of the day, for up to three years at once,
' with optional supplier, article range, class, brand, season and deposit filters set in the
' BoxRicerca search box. Compilasql clears both charts and calls CaricaIstogrammaSettimana once
' for each filled year combo, using series names Series1 to Series3. Each of those calls runs one
' aggregate query per hour and adds one point per hour, to Chart1 as 3D columns or a 3D spline, or
' to Chart2 as a line. Compilasql then builds a custom legend in the same three colours. Lookup
' buttons open FRicerca or FricercaArticoli dialogs, whose CambiaProperty event fills the code and
' description boxes. Window position, size, transparency and search parameters go to helper
' routines keyed by user, application and Progressivo, and dragging on Chart1 rotates and tilts
' its 3D area.
Imports ADODB
Imports System.Windows
Imports MyRicerca
Imports MyRicercaArticoli
''' <summary>
''' Form instances are told apart by Progressivo, which together with User and the VTIPOAPPLICAZIONE
''' text forms the three key columns FUSER, FAPPLICAZ and FPROGR sent to every storage helper;
''' Trasparente and the saved width and height are the rest of the state kept between chart loads.
''' </summary>
Public Class FormCorrispettiviOrario


    Public XStringaSql As String

    Dim blnMoving As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    Private blnClick As Boolean = False
    Private XMouseDownX As Integer
    Private XMouseDownY As Integer
    Private Xresize As Boolean = False
    ''' <summary>
    ''' Zero means the form has no storage key yet: SalvaStato returns without writing while it is
    ''' 0, which covers any LocationChanged or ResizeEnd that arrives before a caller sets Vprogr.
    ''' </summary>
    Public Progressivo As Integer
    ''' <summary>
    ''' True while the window is at 0.5 opacity; SalvaStato turns it into the flag T, and false into
    ''' V.
    ''' </summary>
    Public Trasparente As Boolean
    ''' <summary>
    ''' Size the form had before ApriSelezioneDocumenti enlarged it for the search box; Compilasql
    ''' and the closing branch of ApriSelezioneDocumenti restore it, and callers can preset it
    ''' through VSalvaWidth and VSalvaHeight.
    ''' </summary>
    Dim SalvaWidth As Integer
    Dim SalvaHeight As Integer


    ''' <summary>
    ''' Declared WithEvents, so each assignment of a new dialog instance attaches
    ''' fRicerca_RiceveParametri to that instance's CambiaProperty event and detaches it from the
    ''' previous one.
    ''' </summary>
    Private WithEvents MyRicerca As FRicerca
    Private WithEvents MyRicercaArticoli As FricercaArticoli

    ''' <summary>
    ''' Point.Empty means no drag is in progress; Chart1_MouseDown sets it and Chart1_MouseUp resets
    ''' it. A press exactly at pixel 0,0 produces a point equal to Point.Empty, so Chart1_MouseMove
    ''' ignores that drag.
    ''' </summary>
    Dim mouseDownPoint As Point = Point.Empty
    ''' <summary>
    ''' Rotation and inclination of Chart1's first chart area at the moment of the press; every
    ''' MouseMove recomputes the angles from these and not from the current ones, so the result
    ''' depends only on the total drag distance.
    ''' </summary>
    Dim origRotation As Integer = 0
    Dim origInclination As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' Chart1_MouseDown has no Handles clause, so this is its only wiring; without it
        ' mouseDownPoint stays empty and dragging never rotates the chart.
        AddHandler Chart1.MouseDown, AddressOf Chart1_MouseDown
    End Sub

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a quoted SQL literal; for example, it's
    ''' becomes it''s. Every text filter and lookup prefix in the form passes through it.
    ''' </summary>
    Private Function SqlTesto(ByVal Valore As String) As String
        Return Replace(Valore, "'", "''")
    End Function

    ''' <summary>
    ''' Receives the code, description and optional third value picked in an FRicerca dialog and
    ''' writes each one into the text box the dialog was given. Blank or whitespace-only values
    ''' leave the target box untouched, so a lookup that returns only a code keeps the existing
    ''' description.
    ''' </summary>
    Private Sub fRicerca_RiceveParametri(ByVal sender As Object, ByVal e As MyRicerca.PassaParametri) Handles MyRicerca.CambiaProperty
        If e.ValoreStringa.Trim() <> "" Then
            e.ValoreNomeCampo.Text = e.ValoreStringa
        End If
        If e.ValoreStringa2.Trim() <> "" Then
            e.ValoreNomeCampo2.Text = e.ValoreStringa2
        End If
        If e.ValoreStringa3.Trim() <> "" Then
            e.ValoreNomeCampo3.Text = e.ValoreStringa3
        End If
    End Sub

    ''' <summary>
    ''' Unlike the FRicerca handler, the article pick is written without a blank check, so an empty
    ''' selection clears the target article box.
    ''' </summary>
    Private Sub fRicercaArticoli_RiceveParametri(ByVal sender As Object, ByVal e As MyRicercaArticoli.PassaParametri) Handles MyRicercaArticoli.CambiaProperty
        e.ValoreNomeCampo.Text = e.ValoreStringa
        e.ValoreNomeCampo.Text = e.ValoreStringa
        Select Case e.ValoreNomeCampo.Name
            Case "VAcodice"
        End Select
    End Sub
    ''' <summary>
    ''' Loads one year's series. It picks the date range and colour, configures the chart named by
    ''' TipoGrafico, then runs one aggregate query per hour between Vora1 and Vora2 and adds one
    ''' point per hour. Serie must not already exist in the target chart; Compilasql ensures this by
    ''' clearing the series first. An unknown TipoGrafico still runs the queries but adds no series
    ''' and no points.
    ''' </summary>
    Public Sub CaricaIstogrammaSettimana(ByVal TipoGrafico As String, ByVal Anno As String, ByVal Serie As String)

        Dim Conta As Integer
        Dim Cserie(12) As Double
        Dim ValoreMov(12) As Double
        Dim Valore1MOv(12) As Double
        Dim DescrizioneMov(12) As String
        Dim Settimana(53) As String
        Dim Colore As System.Drawing.Color
        Dim SqlStringa As String
        Dim Vdatada As Date
        Dim Vdataa As Date

        Dim Command As ADODB.Command
        Dim par1 As ADODB.Parameter

        Dim TotaleValore As Double
        Dim OradaNum As Integer
        Dim OraaNum As Integer

        Dim blnCountSerie As Boolean
        Dim X As Integer
        Dim i4, y4, N4 As Integer
        Dim TotMilano As Double
        Dim Tot1 As Double
        Dim TotPadova As Double
        Dim Tot2 As Double
        Dim TotVerona As Double
        Dim Tot3 As Double
        Dim Errore As Boolean
        Dim TotaleSerie1 As Double
        Dim Total As Double
        Dim OraInizio As String
        Dim OraFine As String

        Dim XTotMesePrec As String
        Dim XDataInizio As String
        Dim XDataFine As String

        Dim XTotmese As Double

        Dim Tot As Double
        Dim S1 As Double
        Dim S2 As Double
        Dim S3 As Double
        Dim Totale As Double

        Dim AnnoP As Integer
        Dim XDescrizione As String

        Dim Msql As String
        Dim Rs As New ADODB.Recordset

        'Titolo del Grafico
        Dim Titolo As String = "Analisi Venduto per Fascia Oraria "

        ' Hour bounds come from the two numeric selectors. The loop below includes both ends, so 8
        ' and 20 give 13 hourly points, and a start above the end gives none.
        OradaNum = Me.Vora1.Value
        OraaNum = Me.Vora2.Value

        S1 = 0
        '
        'Carica imp
        '
        If Me.VANNO.Text.Trim.Trim = "" And Me.Vdata1.Text = "__/__" Then
            ' Nothing is charted when the first year is blank and the start date box still shows
            ' its empty mask placeholder.
            Exit Sub
        End If
        '
        'Periodo , data da ai che puo essere spezzato 01/01/2010 - 01/05/2010 - 01/02/2011 - 31/12/2011
        'LA ricerca viene effettuata sepre per anno , cioe da 01/01/2010 al 31/12/2010 ecv
        '
        If Me.Vdata1.Text <> "__/__" And Me.Vdata1.Text <> "00.00" And Me.Vdata1.Text <> "" And Me.Vdata1.Text.Trim <> "/" And Me.Vdata2.Text <> "__/__" And Me.Vdata2.Text <> "00.00" And Me.Vdata2.Text <> "" And Me.Vdata2.Text.Trim <> "/" Then
            ' Both partial dates take the same Anno, so the range never crosses a year: dd/mm in
            ' Vdata1 with Anno Y becomes dd/mm/Y. Visual Basic's implicit string conversion, which
            ' follows the current culture, turns that text into a Date. If any date box is
            ' unfilled or shows a placeholder, the whole year from 01/01 to 31/12 is used.
            Vdatada = Me.Vdata1.Text & "/" & Anno
            Vdataa = Me.Vdata2.Text & "/" & Anno
        Else
            Vdatada = "01/01/" & Anno
            Vdataa = "31/12/" & Anno
        End If
        '
        'coloro del grafico
        If Anno = Me.VANNO.Text.Trim Then
            Colore = Color.FromArgb(91, 156, 242)
        End If
        If Anno = Me.VANNO2.Text.Trim Then
            Colore = Color.FromArgb(252, 190, 91)
        End If
        If Anno = Me.VANNO3.Text.Trim Then
            Colore = Color.FromArgb(228, 90, 12)
        End If
        '
        'Si seleziano i parametri che compariranno nel titolo
        '
        Select Case TipoGrafico
            ' LINE draws a FastLine series on Chart2 and hides Chart1; BAR3D and 3DSPINE draw on
            ' Chart1 in 3D and hide Chart2. BAR3D sets only the rotation, so its inclination is
            ' whatever Chart1 last had, including angles left by a mouse drag, while 3DSPINE sets
            ' rotation 20 and inclination 40.
            Case "LINE"
                Chart2.Series.Add(Serie)
                ' Series stay out of the legend because Compilasql builds its own legend with one
                ' custom item per year.
                Chart2.Series.Item(Serie).IsVisibleInLegend = False
                Chart2.Series.Item(Serie).Points.Clear()
                Chart2.Titles("Title1").Text = Titolo
                '
                'Settoriale
                Chart2.Series.Item(Serie).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart2.Series.Item(Serie).Color = Colore
                Chart2.Visible = True
                Chart2.Series.Item(Serie).IsValueShownAsLabel = True
                Chart2.ChartAreas("Default").AxisX.IsMarginVisible = True
                '
                'modifica grafico mostra i valori assoluti
                '
                Chart2.Series.Item(Serie).CustomProperties = "ShowMarkerLines = true"
                '
                Chart1.Visible = False
            Case "BAR3D"
                Chart1.Series.Add(Serie)
                Chart1.Series.Item(Serie).IsVisibleInLegend = False
                Chart1.Series.Item(Serie).Points.Clear()
                Chart1.Visible = True
                Chart2.Visible = False
                'Istogramma
                Chart1.Series.Item(Serie).ChartType = DataVisualization.Charting.SeriesChartType.Column
                Chart1.AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
                Chart1.TextAntiAliasingQuality = DataVisualization.Charting.TextAntiAliasingQuality.High
                Chart1.ChartAreas("Default").Area3DStyle.Rotation = 10
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True
                Chart1.Titles("Title1").Text = Titolo
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False
                Chart1.Series.Item(Serie).Color = Colore
                Chart1.Series.Item(Serie).IsValueShownAsLabel = True
                Chart1.ChartAreas("Default").AxisX.IsMarginVisible = True
                Chart1.Series.Item(Serie).CustomProperties = "ShowMarkerLines = true"
            Case "3DSPINE"
                Chart1.Series.Add(Serie)
                Chart1.Series.Item(Serie).Points.Clear()
                Chart1.Series.Item(Serie).IsVisibleInLegend = False
                Chart1.Visible = True
                Chart2.Visible = False
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False
                Chart1.ChartAreas("Default").Area3DStyle.Inclination = 40
                Chart1.ChartAreas("Default").Area3DStyle.Rotation = 20
                Chart1.ChartAreas("Default").Area3DStyle.LightStyle = DataVisualization.Charting.LightStyle.Realistic
                '
                Chart1.Series.Item(Serie).ChartType = DataVisualization.Charting.SeriesChartType.Spline
                Chart1.Series.Item(Serie).IsValueShownAsLabel = True
                Chart1.ChartAreas("Default").AxisX.IsMarginVisible = True
                '
                'modifica grafico mostra i valori assoluti
                '
                Chart1.Series.Item(Serie).CustomProperties = "ShowMarkerLines = true"
                '
                Chart1.Series.Item(Serie).Color = Colore
        End Select

        '

        Array.Clear(Valore1MOv, 0, ValoreMov.Length)

        For X = OradaNum To OraaNum
            Settimana(X) = X
        Next

        ' One query per hour. For example, N4 = 9 gives OraInizio 0900 and OraFine 0959; the
        ' bounds are compared as text against TabellaMovMag.Ora, so a value counts for hour 9 when
        ' it sorts between those two strings.
        For N4 = OradaNum To OraaNum
            OraInizio = N4.ToString.PadLeft(2, "0"c) & "00"
            OraFine = N4.ToString.PadLeft(2, "0"c) & "59"

            ' Each movement's quantity times PrIva is negated before summing, so movements
            ' recorded with negative quantities add up to a positive total.
            Msql = "SELECT Year(TabellaMovMag.DataMov) AS BDANNO, Sum((TabellaMovMag.QtMov*TabellaMovMag.PrIva)*-1) AS TotaleValore "
            ' The join is LEFT, so without article filters, movements whose code has no article
            ' row still count; any filter below on an [ARTICOLI MAGAZZINO] column compares against
            ' NULL for those rows and drops them.
            Msql = Msql & " FROM TabellaMovMag LEFT JOIN [ARTICOLI MAGAZZINO] ON TabellaMovMag.CodArt = [ARTICOLI MAGAZZINO].[cod articolo] "
            ' The return of TipiCausaliAbilitate is pasted directly after IN, so it must be a
            ' complete parenthesized list or subquery; the DataConv results below are likewise
            ' pasted unquoted as date literals.
            Msql = Msql & " WHERE TabellaMovMag.CausaleMov IN " & (TipiCausaliAbilitate("VENDUTOORARIO"))
            Msql = Msql & " AND TabellaMovMag.DataMov >= " & (DataConv(Vdatada)) & " "
            Msql = Msql & " AND TabellaMovMag.DataMov <= " & (DataConv(Vdataa)) & " "
            Msql = Msql & " AND TabellaMovMag.Ora >= '" & OraInizio & "' "
            Msql = Msql & " AND TabellaMovMag.Ora <= '" & OraFine & "' "

            ' Only the articles of the supplier picked pass.
            If Me.VCodCli1.Text.Trim <> "" Then
                Msql = Msql & " and ([ARTICOLI MAGAZZINO].[cod fornitore] = '" & SqlTesto(Me.VCodCli1.Text) & "' ) "
            End If

            ' Once a start article is given, the end article is applied as the upper bound when it
            ' is filled.
            If Me.CodParte1.Text.Trim <> "" Then
                Msql = Msql & " and (TabellaMovMag.Codart >= '" & SqlTesto(Me.CodParte1.Text) & "' ) "
                If Me.Codparte2.Text.Trim <> "" Then Msql = Msql & " And (TabellaMovMag.Codart <= '" & SqlTesto(Me.Codparte2.Text) & "' ) "
            End If

            ' Each class, brand and season filter is an exact match, added only when its code box
            ' is non-blank. They combine with AND, so filling class 3 without class 1 and 2 is
            ' allowed.
            If Me.Vclasse1.Text.Trim <> "" Then
                Msql = Msql & " and ([ARTICOLI MAGAZZINO].CodCat_1 = '" & SqlTesto(Me.Vclasse1.Text) & "' ) "
            End If
            If Me.Vclasse2.Text.Trim <> "" Then
                Msql = Msql & " and ([ARTICOLI MAGAZZINO].CodCat_2 = '" & SqlTesto(Me.Vclasse2.Text) & "' ) "
            End If
            If Me.Vclasse3.Text.Trim <> "" Then
                Msql = Msql & " and ([ARTICOLI MAGAZZINO].[cod categoria] = '" & SqlTesto(Me.Vclasse3.Text) & "' ) "
            End If

            If Me.Vmarca.Text.Trim <> "" Then
                Msql = Msql & " and ([ARTICOLI MAGAZZINO].[cod marca] = '" & SqlTesto(Me.Vmarca.Text) & "' ) "
            End If
            If Me.Vstagione.Text.Trim <> "" Then
                Msql = Msql & " and ([ARTICOLI MAGAZZINO].settore = '" & SqlTesto(Me.Vstagione.Text) & "' ) "
            End If
            ' The deposit filter tests the movement row itself, so it also works for movements
            ' that have no article row.
            If Me.Vdeposito.Text.Trim <> "" Then
                Msql = Msql & " and (TabellaMovMag.CodDeposito = '" & SqlTesto(Me.Vdeposito.Text) & "' ) "
            End If
            ' Both date bounds lie in the same year, so the grouping yields at most one row per
            ' query.
            Msql = Msql & "Group by Year(TabellaMovMag.DataMov)"

            ' The single Recordset Rs is reused for every hour, so it must be closed at the end of
            ' each pass before the next Open.
            Rs.Open(Msql, DBR, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Arrow
            ' Loop until detection of end of file 
            TotaleValore = 0
            Do Until Rs.EOF
                '
                'evito i numeri
                '
                TotaleValore = Math.Round(Rs.Fields("TotaleValore").Value, 0)
                Total = Total + Rs.Fields("TotaleValore").Value
                Rs.MoveNext()
                Application.DoEvents()
            Loop
            Rs.Close()
            Application.DoEvents()
            ' Points are appended in hour order with the hour number as axis label, so the X axis
            ' reads 8, 9 and so on up to the end hour; the chart written here is the one the
            ' earlier Select Case added the series to.
            Select Case TipoGrafico
                Case "BAR3D"
                    Chart1.Series.Item(Serie).Points.AddY(TotaleValore)
                    Chart1.Series.Item(Serie).Points(Chart1.Series.Item(Serie).Points.Count - 1).AxisLabel = CStr(N4)
                Case "LINE"
                    Chart2.Series.Item(Serie).Points.AddY(TotaleValore)
                    Chart2.Series.Item(Serie).Points(Chart2.Series.Item(Serie).Points.Count - 1).AxisLabel = CStr(N4)
                Case "3DSPINE"
                    Chart1.Series.Item(Serie).Points.AddY(TotaleValore)
                    Chart1.Series.Item(Serie).Points(Chart1.Series.Item(Serie).Points.Count - 1).AxisLabel = CStr(N4)
            End Select
        Next

        Dim StringaSql(10) As String
        Dim StringaSqlTB(10) As String
        Dim Tit(30) As String

        Dim TB As String
        Dim Tipocg As Integer

        ' Tit collects the current search parameters. Every slot from 0 to 30 starts as a single
        ' space; slots 1 to 17 are then overwritten with years, article range, supplier, chart
        ' type, classes, brand, season, dates and hours, and slot 5 stays a space.
        Tit(0) = " "
        Tit(1) = " "
        Tit(2) = " "
        Tit(3) = " "
        Tit(4) = " "
        Tit(5) = " "
        Tit(6) = " "
        Tit(7) = " "
        Tit(8) = " "
        Tit(9) = " "
        Tit(10) = " "
        Tit(11) = " "
        Tit(12) = " "
        Tit(13) = " "
        Tit(14) = " "
        Tit(15) = " "
        Tit(16) = " "
        Tit(17) = " "
        Tit(18) = " "
        Tit(19) = " "
        Tit(20) = " "
        Tit(21) = " "
        Tit(22) = " "
        Tit(23) = " "
        Tit(24) = " "
        Tit(25) = " "
        Tit(26) = " "
        Tit(27) = " "
        Tit(28) = " "
        Tit(29) = " "
        Tit(30) = " "
        'Acquisizione dei Parametri di Stampa
        Tit(1) = VANNO.Text.Trim
        Tit(2) = CodParte1.Text
        Tit(3) = Codparte2.Text
        Tit(4) = VCodCli1.Text
        Tit(5) = " "
        Tit(6) = TipoGrafico
        Tit(7) = VANNO2.Text.Trim
        Tit(8) = VANNO3.Text.Trim
        Tit(9) = Vclasse1.Text.Trim
        Tit(10) = Vclasse2.Text.Trim
        Tit(11) = Vclasse3.Text.Trim
        Tit(12) = Vmarca.Text.Trim
        Tit(13) = Vstagione.Text.Trim
        Tit(14) = Me.Vdata1.Text
        Tit(15) = Me.Vdata2.Text
        Tit(16) = Me.Vora1.Text
        Tit(17) = Me.Vora2.Text
        '
        'Salvataggio sul db
        '
        StringaSql(0) = "FUSER"
        StringaSqlTB(0) = "'" & User & "'"
        StringaSql(1) = "FAPPLICAZ"
        StringaSqlTB(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        StringaSql(2) = "FPROGR"
        StringaSqlTB(2) = Progressivo
        TB = "CFGPANEL0F"
        Tipocg = 2
        '
        '
        Call SQLAggiornaStringasql(TB, StringaSql, StringaSqlTB, Tipocg, Tit, User, VTIPOAPPLICAZIONE.Text, Progressivo)
        '
        'fine aggiornamento sul DB
        '
    End Sub
    ''' <summary>
    ''' Binds twelve values to an existing Chart1 series. valori is read from index 1 to 12 into rng
    ''' 0 to 11, so valori needs at least 13 elements and its index 0 is ignored; Legend supplies
    ''' the X labels.
    ''' </summary>
    Public Sub CaricaChartNET(ByVal Legend() As String, ByVal valori() As Double, ByVal Articolo() As String, ByVal Serie As String)
        Dim i As Integer
        Dim rng(11) As Double

        For i = 1 To 12
            rng(i - 1) = valori(i)
        Next
        Chart1.Series.Item(Serie).Points.DataBindXY(Legend, rng)
    End Sub
    ''' <summary>
    ''' Called after every move, resize, collapse or transparency change.
    ''' </summary>
    Public Sub SalvaStato()
        Dim StringaSql(10) As String
        Dim StringaSqlTB(10) As String
        Dim App As String
        If Progressivo = 0 Then Exit Sub
        If Trasparente = True Then
            App = "T"
        End If
        If Trasparente = False Then
            App = "V"
        End If

        StringaSql(0) = "FUSER"
        StringaSqlTB(0) = "'" & User & "'"
        StringaSql(1) = "FAPPLICAZ"
        StringaSqlTB(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        StringaSql(2) = "FPROGR"
        StringaSqlTB(2) = Progressivo

        ' Passes position, size, the T or V flag and Progressivo, together with the three key
        ' columns, to SQLScrivi for CFGPANEL0F.
        Call SQLScrivi("CFGPANEL0F", StringaSql, StringaSqlTB, 2, User, VTIPOAPPLICAZIONE.Text, Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, App, Progressivo)

    End Sub
    ''' <summary>
    ''' Entry point for drawing. It defaults an empty chart type to BAR3D, closes the search box,
    ''' then rebuilds every series and the legend for the chosen type. Series and legends on both
    ''' charts are cleared first because each year's series is added under a fixed name, Series1 to
    ''' Series3, and adding a name that already exists would fail.
    ''' </summary>
    Sub Compilasql(ByVal TipoGrafico As String)
        Dim i As Integer
        Dim n As Integer
        Dim MyLegend As DataVisualization.Charting.Legend
        Dim Step1Legend As DataVisualization.Charting.LegendItem
        Dim Step2Legend As DataVisualization.Charting.LegendItem
        Dim Step3Legend As DataVisualization.Charting.LegendItem

        If TipoGrafico.Trim = "" Then
            TipoGrafico = "BAR3D"
        End If

        '
        Dim SetSizeForm As New Size(Me.SalvaWidth, Me.SalvaHeight)
        Me.Size = SetSizeForm
        BoxRicerca.Visible = False


        ' Same guard as in CaricaIstogrammaSettimana, checked here before anything is cleared, so
        ' a rejected request leaves the previous chart on screen.
        If Me.VANNO.Text.Trim.Trim = "" And Me.Vdata1.Text = "__/__" Then
            Exit Sub
        End If

        Chart1.Series.Clear()
        Chart2.Series.Clear()

        Chart1.Legends.Clear()
        Chart2.Legends.Clear()

        '
        'CARICAMENTO Dl TUTTI I GRAFICI
        If Me.VANNO.Text.Trim.Trim <> "" Then
            ' Each non-blank year combo gets its own series; VANNO2 and VANNO3 can be filled
            ' without VANNO, though the chart buttons refuse to run in that case.
            Call CaricaIstogrammaSettimana(TipoGrafico, Me.VANNO.Text.Trim, "Series1")
            Application.DoEvents()
        End If
        If Me.VANNO2.Text.Trim.Trim <> "" Then
            Call CaricaIstogrammaSettimana(TipoGrafico, Me.VANNO2.Text.Trim, "Series2")
            Application.DoEvents()
        End If
        If Me.VANNO3.Text.Trim.Trim <> "" Then
            Call CaricaIstogrammaSettimana(TipoGrafico, Me.VANNO3.Text.Trim, "Series3")
            Application.DoEvents()
        End If
        ' Cleared again after loading so that only the custom legend built below is shown.
        Chart1.Legends.Clear()
        Chart2.Legends.Clear()
        '
        'settoriale

        Step1Legend = New DataVisualization.Charting.LegendItem
        Step2Legend = New DataVisualization.Charting.LegendItem
        Step3Legend = New DataVisualization.Charting.LegendItem
        MyLegend = New DataVisualization.Charting.Legend
        If Me.VANNO.Text.Trim <> "" Then
            Step1Legend.Color = Color.FromArgb(91, 156, 242)
            Step1Legend.Name = Me.VANNO.Text.Trim
            MyLegend.CustomItems.Add(Step1Legend)
            Application.DoEvents()
        End If
        If Me.VANNO2.Text.Trim <> "" Then
            Step2Legend.Color = Color.FromArgb(252, 190, 91)
            Step2Legend.Name = Me.VANNO2.Text.Trim
            MyLegend.CustomItems.Add(Step2Legend)
            Application.DoEvents()
        End If
        If Me.VANNO3.Text.Trim <> "" Then
            Step3Legend.Color = Color.FromArgb(228, 90, 12)
            Step3Legend.Name = Me.VANNO3.Text.Trim
            MyLegend.CustomItems.Add(Step3Legend)
            Application.DoEvents()
        End If
        MyLegend.Font = New Font("Trebuchet MS", 8.25F, FontStyle.Bold)
        MyLegend.BackColor = Color.Transparent
        MyLegend.IsTextAutoFit = False
        MyLegend.Position.Auto = True
        MyLegend.BorderColor = Color.Black
        MyLegend.BorderWidth = 1
        MyLegend.BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
        MyLegend.ShadowOffset = 1
        ' The legend goes to the chart that LINE, BAR3D or 3DSPINE drew on; any other type leaves
        ' both charts without a legend.
        Select Case TipoGrafico
            Case "BAR3D"
                Chart1.Legends.Add(MyLegend)
                Application.DoEvents()
            Case "LINE"
                Chart2.Legends.Add(MyLegend)
                Application.DoEvents()
            Case "3DSPINE"
                Chart1.Legends.Add(MyLegend)
                Application.DoEvents()
        End Select

    End Sub

    ''' <summary>
    ''' Toggles the search box. Opening saves the current size, enlarges the form to 759 by 589,
    ''' clears the description boxes while keeping the codes, and shows BnuovaRicerca; closing
    ''' restores the saved size. In both cases, empty dates, an hour range ending at 0 and a blank
    ''' first year are filled with defaults.
    ''' </summary>
    Sub ApriSelezioneDocumenti()
        Dim SetSizeForm As Size
        '
        If Me.BoxRicerca.Visible = True Then
            SetSizeForm = New Size(Me.SalvaWidth, Me.SalvaHeight)
            Me.Size = SetSizeForm
            BoxRicerca.Visible = False
            Me.BnuovaRicerca.Visible = False
        Else
            ' Must be saved before resizing, since Compilasql and the closing branch restore from
            ' these values.
            SalvaWidth = Me.Width
            SalvaHeight = Me.Height
            SetSizeForm = New Size(759, 589)
            Me.Size = SetSizeForm
            Me.Refresh()
            BoxRicerca.Visible = True
            '
            'Inizio compilazione opzioni di ricerca
            '
            'pulisce il form
            Me.VdesCli.Text = ""
            Me.VDESCLASSE3.Text = ""
            Me.VDESCLASSE2.Text = ""
            Me.VDESCLASSE1.Text = ""
            Me.VdesMArca.Text = ""
            Me.VdesStagione.Text = ""
            Me.BnuovaRicerca.Visible = True
        End If
        ' A date box holding only the separator counts as empty and is set to the whole year,
        ' 01/01 to 31/12.
        If Me.Vdata1.Text.Trim = "/" Then
            Me.Vdata1.Text = "01/01"
        End If
        If Me.Vdata2.Text.Trim = "/" Then
            Me.Vdata2.Text = "31/12"
        End If
        ' An end hour of 0 is taken as unset, so the range becomes 8 to 20; Vora1 is overwritten
        ' too.
        If Me.Vora2.Value = 0 Then
            Me.Vora1.Value = 8
            Me.Vora2.Value = 20
        End If
        Me.Vora1.Text = Me.Vora1.Value
        Me.Vora2.Text = Me.Vora2.Value
        ' A blank first year gets the current year, so the chart buttons' year check passes after
        ' the box is opened.
        If Me.VANNO.Text.Trim = "" Then
            Me.VANNO.Text = Year(Today)
        End If
    End Sub
    ''' <summary>
    ''' Clears the descriptions, years and filter codes and sets both hours to 8, which charts a
    ''' single hour if used as is; Vdata1, Vdata2 and VdesDeposito keep their text.
    ''' </summary>
    Sub NuovaRicerca()
        Me.VdesCli.Text = ""
        Me.VDESCLASSE3.Text = ""
        Me.VDESCLASSE2.Text = ""
        Me.VDESCLASSE1.Text = ""
        Me.VdesMArca.Text = ""
        Me.VdesStagione.Text = ""

        Me.VANNO.Text = ""
        Me.VANNO2.Text = ""
        Me.VANNO3.Text = ""
        Me.Vora1.Value = 8
        Me.Vora2.Value = 8
        Me.VCodCli1.Text = ""
        Me.CodParte1.Text = ""
        Me.Codparte2.Text = ""
        Me.Vclasse3.Text = ""
        Me.Vclasse2.Text = ""
        Me.Vclasse1.Text = ""

        Me.Vmarca.Text = ""
        Me.Vstagione.Text = ""
        Me.Vdeposito.Text = ""

    End Sub
    ''' <summary>
    ''' Sets the title and fills each year combo with the current year and the three before it, four
    ''' items in all: for current year Y the items run from Y minus 3 to Y.
    ''' </summary>
    Private Sub FormOrdiniVendite_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Annoap As Integer

        Chart1.Titles("Title1").Text = "Analisi Venduto per Fascia Oraria "
        ' REQUERY Anni di LAVORO
        Annoap = Year(Today) - 3
        '
        '/// compilazione combo box ANNI rispetto all' anno corrente-3
        '


        For i = Annoap To Year(Today)
            VANNO.Items.Add(i)
            VANNO2.Items.Add(i)
            VANNO3.Items.Add(i)
        Next
        BapriChiudi.ToolTipText = "Minimizza finestra"
        Me.Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        Me.BotCerca.ToolTipText = "Parametri di Ricerca Dati"
        Me.BotStampa.ToolTipText = "Stampa l' Istogramma"



        '
        If Me.Vdata1.Text = "  /" Then
            Me.Vdata1.Text = "01/01"
        End If
        If Me.Vdata2.Text = "  /" Then
            Me.Vdata2.Text = "31/12"
        End If
        If Me.Vora2.Value = "8" Then
            Me.Vora2.Value = "20"
        End If
    End Sub

    ''' <summary>
    ''' apri selects the branch and is flipped on each click. Collapsing shrinks the window to a
    ''' 62-pixel strip at half opacity and marks it transparent; expanding sets a height of 411 and
    ''' full opacity. Both branches call SalvaStato so the stored flag matches.
    ''' </summary>
    Private Sub BapriChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BapriChiudi.Click
        Dim SetSizeForm As Size
        If apri = True Then
            SetSizeForm = New Size(Me.Width, 62)
            Me.Size = SetSizeForm
            apri = False
            BapriChiudi.Image = My.Resources.down
            Me.Opacity = 0.5
            Me.Trasparente = True
            Me.SalvaStato()
            BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"
        Else
            SetSizeForm = New Size(Me.Width, 411)
            Me.Size = SetSizeForm
            apri = True
            BapriChiudi.Image = My.Resources.up
            Me.Trasparente = False
            Me.Opacity = 1
            Me.SalvaStato()
            BapriChiudi.ToolTipText = "Minimizza finestra"
        End If
    End Sub
    ''' <summary>
    ''' Toggles opacity between 0.5 and 1 without changing size, keeping Trasparente and the stored
    ''' flag in step.
    ''' </summary>
    Private Sub Btrasparente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btrasparente.Click
        If Me.Trasparente = False Then
            Me.Opacity = 0.5
            Me.Trasparente = True
            Me.SalvaStato()
            Me.Btrasparente.ToolTipText = "Rendi finestra Visibile"
        Else
            Me.Trasparente = False
            Me.Opacity = 1
            Me.SalvaStato()
            Me.Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        End If
    End Sub
    ''' <summary>
    ''' ResizeEnd fires once when the user finishes resizing, so the size is stored once per resize.
    ''' </summary>
    Private Sub FORM_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        SalvaStato()
    End Sub
    ''' <summary>
    ''' Sends the same three key columns to SQLCancella for CFGPANEL0F; unlike SalvaStato, it does
    ''' not check whether Progressivo is 0.
    ''' </summary>
    Private Sub FORM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Dim StringaSql(10) As String
        Dim StringaSqlTB(10) As String
        Dim App As String
        App = "C"

        StringaSql(0) = "FUSER"
        StringaSqlTB(0) = "'" & User & "'"
        StringaSql(1) = "FAPPLICAZ"
        StringaSqlTB(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        StringaSql(2) = "FPROGR"
        StringaSqlTB(2) = Progressivo
        ' CAncella la riga sul DB
        Call SQLCancella("CFGPANEL0F", StringaSql, StringaSqlTB, 2)

    End Sub
    Private Sub BotCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCerca.Click
        Call ApriSelezioneDocumenti()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '
        Call SalvaStato()
        Call Compilasql("BAR3D")

    End Sub

    ''' <summary>
    ''' Each chart button requires the first year, which is stricter than Compilasql's own guard;
    ''' that guard also accepts a blank year when a start date is filled.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If Me.VANNO.Text.Trim = "" Then
            MsgBox("Attenzione Inserire l' Anno")
            Exit Sub
        End If
        Call Compilasql("LINE")

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If Me.VANNO.Text.Trim = "" Then
            MsgBox("Attenzione Inserire l' Anno")
            Exit Sub
        End If
        Call Compilasql("3DSPINE")
    End Sub

    ''' <summary>
    ''' Prints whichever chart is visible, in landscape; after a load only one is visible, since
    ''' each chart type hides the other.
    ''' </summary>
    Private Sub BotStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotStampa.Click
        If Chart1.Visible = True Then
            Chart1.Printing.PrintDocument.DefaultPageSettings.Landscape = True
            Dim res As System.Drawing.Printing.PrinterResolution
            ' Picks the printer resolution whose Kind is High; if several match, the last one
            ' listed wins, and if none do, the default stays. Print(True) shows the print dialog
            ' first.
            For Each res In Chart1.Printing.PrintDocument.PrinterSettings.PrinterResolutions
                If res.Kind.ToString = "High" Then
                    Chart1.Printing.PrintDocument.DefaultPageSettings.PrinterResolution = res
                End If
            Next res

            Chart1.Printing.Print(True)
        End If

        If Chart2.Visible = True Then
            Chart2.Printing.PrintDocument.DefaultPageSettings.Landscape = True
            Dim res As System.Drawing.Printing.PrinterResolution
            For Each res In Chart2.Printing.PrintDocument.PrinterSettings.PrinterResolutions
                If res.Kind.ToString = "High" Then
                    Chart2.Printing.PrintDocument.DefaultPageSettings.PrinterResolution = res
                End If
            Next res
            Chart2.Printing.Print(True)
        End If
    End Sub

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Me.VANNO.Text.Trim = "" Then
            MsgBox("Attenzione Inserire l' Anno")
            Exit Sub
        End If
        Call Compilasql("BAR3D")
    End Sub

    ''' <summary>
    ''' Get reads Module1.DBR, which is also the connection the hourly queries and the FRicerca
    ''' lookups use.
    ''' </summary>
    Public Property VConnection() As ADODB.Connection
        Get
            Return Module1.DBR
        End Get
        Set(ByVal Value As ADODB.Connection)
            DBR = Value
        End Set
    End Property
    Public Property VConnection2() As ADODB.Connection
        Get
            Return Module1.DBR2
        End Get
        Set(ByVal Value As ADODB.Connection)
            DBR2 = Value
        End Set
    End Property



    Public Property VstringaSql() As String
        Get
            Return XStringaSql
        End Get
        Set(ByVal Value As String)
            XStringaSql = Value
        End Set
    End Property

    Public Property VTipoConnessione() As String
        Get
            Return Module1.TipoConnessione
        End Get
        Set(ByVal Value As String)
            TipoConnessione = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the integer Progressivo as a string; setting text that is not a number raises an
    ''' InvalidCastException, and setting a non-zero value enables SalvaStato.
    ''' </summary>
    Public Property Vprogr() As String
        Get
            Return Progressivo
        End Get
        Set(ByVal Value As String)
            Progressivo = Value
        End Set
    End Property

    Public Property VTrasparente() As Boolean
        Get
            Return Trasparente
        End Get
        Set(ByVal Value As Boolean)
            Trasparente = Value
        End Set
    End Property

    ''' <summary>
    ''' String wrappers over the saved width and height, which Compilasql turns into the restored
    ''' Size.
    ''' </summary>
    Public Property VSalvaWidth() As String
        Get
            Return SalvaWidth
        End Get
        Set(ByVal Value As String)
            SalvaWidth = Value
        End Set
    End Property
    Public Property VSalvaHeight() As String
        Get
            Return SalvaHeight
        End Get
        Set(ByVal Value As String)
            SalvaHeight = Value
        End Set
    End Property

    ''' <summary>
    ''' While a drag is active, maps horizontal pixels to rotation and vertical pixels to
    ''' inclination, one degree per pixel, then repaints at once. Dragging left raises the rotation
    ''' and dragging down raises the inclination.
    ''' </summary>
    Private Sub Chart1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseMove
        If Not mouseDownPoint.IsEmpty Then
            Dim xValue, yValue As Integer
            Dim xDiff = mouseDownPoint.X - e.X
            Dim yDiff = e.Y - mouseDownPoint.Y
            Dim c As Integer = 0

            ' Calculate new rotation angle 
            xValue = origRotation
            ' Steps one degree at a time so the value wraps instead of leaving the -180 to 180
            ' range. For example, origRotation 170 and a 15-pixel drag to the left reach 180 after
            ' 10 steps, then wrap to -180 and step on to -175.
            While c <> xDiff
                If xDiff > 0 Then
                    If xValue >= 180 Then  ' limit rotation angle to 180 degrees 
                        xValue = -180
                    End If
                    xValue += 1
                Else
                    If xValue <= -180 Then
                        xValue = 180
                    End If
                    xValue -= 1
                End If
                c += If(xDiff > 0, 1, -1)
            End While
            Chart1.ChartAreas(0).Area3DStyle.Rotation = xValue

            ' Calculate new inclination angle 
            c = 0
            yValue = origInclination
            ' Same stepping for inclination within -90 to 90: origInclination 85 and a 10-pixel
            ' drag downward reach 90 after 5 steps, wrap to -90 and end at -85.
            While c <> yDiff
                If yDiff > 0 Then
                    If yValue >= 90 Then ' limit inclination angle to 90 degrees 
                        yValue = -90
                    End If
                    yValue += 1
                Else
                    If yValue <= -90 Then
                        yValue = 90
                    End If
                    yValue -= 1
                End If
                c += If(yDiff > 0, 1, -1)
            End While
            Chart1.ChartAreas(0).Area3DStyle.Inclination = yValue

            ' Redraw chart
            Chart1.Invalidate()
            ' Invalidate marks the chart for repainting and Update repaints it immediately, so the
            ' rotation follows the mouse without waiting for idle time.
            Chart1.Update()
        End If

    End Sub

    ''' <summary>
    ''' Captures the starting point and angles that every following MouseMove measures from.
    ''' </summary>
    Private Sub Chart1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mouseDownPoint = New Point(e.X, e.Y)
        origRotation = Chart1.ChartAreas(0).Area3DStyle.Rotation
        origInclination = Chart1.ChartAreas(0).Area3DStyle.Inclination
    End Sub

    ''' <summary>
    ''' Ends the drag; further moves do nothing until another press.
    ''' </summary>
    Private Sub Chart1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseUp
        Chart1.Cursor = Cursors.Hand
        mouseDownPoint = Point.Empty
    End Sub

    ''' <summary>
    ''' Supplier lookup: a non-blank VdesCli narrows the list to names starting with its text.
    ''' FRicerca receives the query, the code and description boxes to fill and the DBR connection;
    ''' ShowDialog blocks until the dialog closes, and picks are delivered through
    ''' fRicerca_RiceveParametri.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Msql As String

        Msql = "SELECT FORNITORI.[cod fornitore], FORNITORI.[rag sociale fornitore], FORNITORI.[indirizzo fornitore], FORNITORI.cap, FORNITORI.città "
        Msql = Msql & " From FORNITORI "
        If Trim(VdesCli.Text.Trim) <> "" Then
            Msql = Msql & " Where (" & "FORNITORI.[rag sociale fornitore]" & " Like '" & SqlTesto(Trim(VdesCli.Text)) & "%' ) "
        End If
        Msql = Msql & " Order by FORNITORI.[rag sociale fornitore]"

        ' A fresh dialog for each click; assigning it to the WithEvents field connects its
        ' CambiaProperty event to this form, and it is disposed as soon as ShowDialog returns.
        MyRicerca = New FRicerca
        MyRicerca.VstringaSql = Msql
        MyRicerca.VnomeCampo = VCodCli1
        MyRicerca.VnomeCampo2 = VdesCli

        MyRicerca.VConnection = Module1.DBR
        MyRicerca.Vparametri = "Codice Fornitore,S,Ragione Sociale,S,indirizzo,S,CAP ,S,Località ,S, ,A, ,S,100,400,400,100,200,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' This article lookup uses DB1, while the other lookups use DBR. It fills the start article
    ''' box, or the end one when started from Button3.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, Button3.Click

        MyRicercaArticoli = New FricercaArticoli
        MyRicercaArticoli.VstringaSql = " "
        MyRicercaArticoli.VnomeCampo = If(sender Is Button3, Codparte2, CodParte1)
        MyRicercaArticoli.VConnection = Module1.DB1
        MyRicercaArticoli.ShowDialog()
        MyRicercaArticoli.ListView1.Focus()
        MyRicercaArticoli.Dispose()
    End Sub

    ''' <summary>
    ''' Class 1 lookup on TabellaIperCategorie: codes equal to a single space are excluded, and a
    ''' non-blank VDESCLASSE1 becomes a description prefix filter.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim Msql As String

        Msql = "SELECT TabellaIperCategorie.CodIperCategoria, TabellaIperCategorie.IperCategoria "
        Msql = Msql & " FROM TabellaIperCategorie "
        Msql = Msql & " WHERE ((TabellaIperCategorie.CodIperCategoria) <> ' ') "
        If Trim(VDESCLASSE1.Text.Trim) <> "" Then
            Msql = Msql & " And (TabellaIperCategorie.IperCategoria Like '" & SqlTesto(Trim(VDESCLASSE1.Text)) & "%' ) "
        End If
        Msql = Msql & " Order by IperCategoria"
        MyRicerca = New FRicerca
        MyRicerca.VstringaSql = Msql
        MyRicerca.VnomeCampo = Vclasse1
        MyRicerca.VnomeCampo2 = VDESCLASSE1
        MyRicerca.VConnection = Module1.DBR
        MyRicerca.Vparametri = "Codice Classe 1,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Class 2 lookup; when a class 1 code is already set, only macrocategories under it are
    ''' listed, so picking classes from the top down narrows each list.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Msql As String

        Msql = "SELECT [X TABELLA MACROCATEGORIE].macrocategoria, [X TABELLA MACROCATEGORIE].DescMacro "
        Msql = Msql & " FROM [X TABELLA MACROCATEGORIE] "
        Msql = Msql & " WHERE (([X TABELLA MACROCATEGORIE].macrocategoria) <> ' ') "
        If Trim(VDESCLASSE2.Text.Trim) <> "" Then
            Msql = Msql & " And (([X TABELLA MACROCATEGORIE].DescMacro) Like '" & SqlTesto(VDESCLASSE2.Text) & "%') "
        End If
        If Trim(Vclasse1.Text.Trim) <> "" Then
            Msql = Msql & " And (([X TABELLA MACROCATEGORIE].CodIperCategoria = '" & SqlTesto(Trim(Vclasse1.Text)) & "' )) "
        End If
        Msql = Msql & " Order by DescMacro"
        MyRicerca = New FRicerca
        MyRicerca.VstringaSql = Msql
        MyRicerca.VnomeCampo = Vclasse2
        MyRicerca.VnomeCampo2 = VDESCLASSE2
        MyRicerca.VConnection = Module1.DBR
        MyRicerca.Vparametri = "Codice Classe 2,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Class 3 lookup, limited to the chosen class 2 code when one is set; results are ordered by
    ''' macrocategory, not by description.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim Msql As String

        Msql = "SELECT [CATEGORIE MERCEOLOGICHE].[cod categoria], [CATEGORIE MERCEOLOGICHE].descrizione "
        Msql = Msql & " FROM [CATEGORIE MERCEOLOGICHE] "
        Msql = Msql & " WHERE (([CATEGORIE MERCEOLOGICHE].[cod categoria]) <> ' ') "
        If Trim(VDESCLASSE3.Text.Trim) <> "" Then
            Msql = Msql & " And (([CATEGORIE MERCEOLOGICHE].descrizione) Like '" & SqlTesto(VDESCLASSE3.Text) & "%') "
        End If
        If Trim(Vclasse2.Text.Trim) <> "" Then
            Msql = Msql & " And (([CATEGORIE MERCEOLOGICHE].macrocategoria) = '" & SqlTesto(Vclasse2.Text) & "') "
        End If
        Msql = Msql & " Order by macrocategoria"
        MyRicerca = New FRicerca
        MyRicerca.VstringaSql = Msql
        MyRicerca.VnomeCampo = Vclasse3
        MyRicerca.VnomeCampo2 = VDESCLASSE3
        MyRicerca.VConnection = Module1.DBR
        MyRicerca.Vparametri = "Codice Classe 3,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Brand lookup with the same prefix pattern on VdesMArca, filling Vmarca and VdesMArca.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim Msql As String

        Msql = "SELECT MARCHE.[cod marca], MARCHE.marca "
        Msql = Msql & " FROM MARCHE "
        If Trim(VdesMArca.Text.Trim) <> "" Then
            Msql = Msql & " WHERE ((MARCHE.marca) Like '" & SqlTesto(VdesMArca.Text) & "%') "
        End If
        Msql = Msql & " Order by marca"
        MyRicerca = New FRicerca
        MyRicerca.VstringaSql = Msql
        MyRicerca.VnomeCampo = Vmarca
        MyRicerca.VnomeCampo2 = VdesMArca
        MyRicerca.VConnection = Module1.DBR
        MyRicerca.Vparametri = "Marca 1,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Season lookup on [X TABELLA SETTORE]; the chosen code filters the articles' settore column
    ''' in the hourly query.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim Msql As String

        Msql = "SELECT [X TABELLA SETTORE].settore, [X TABELLA SETTORE].SettoreDe "
        Msql = Msql & " FROM [X TABELLA SETTORE] "
        If Trim(VdesStagione.Text.Trim) <> "" Then
            Msql = Msql & " WHERE (([X TABELLA SETTORE].SettoreDe) Like '" & SqlTesto(VdesStagione.Text) & "%') "
        End If
        Msql = Msql & " Order by SettoreDe"
        MyRicerca = New FRicerca
        MyRicerca.VstringaSql = Msql
        MyRicerca.VnomeCampo = Vstagione
        MyRicerca.VnomeCampo2 = VdesStagione
        MyRicerca.VConnection = Module1.DBR
        MyRicerca.Vparametri = "Stagione,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' LocationChanged fires on every step of a window drag, so SalvaStato runs repeatedly while
    ''' the window moves, not once at the end like ResizeEnd.
    ''' </summary>
    Private Sub FormVenditeSettimana_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        SalvaStato()
    End Sub

    ''' <summary>
    ''' Deposit lookup; the picked IdDep goes into Vdeposito and becomes the CodDeposito filter.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim Msql As String

        Msql = "SELECT TAbellaDepositi.IdDep, TAbellaDepositi.Deposito "
        Msql = Msql & " FROM TAbellaDepositi "
        If Trim(VdesDeposito.Text.Trim) <> "" Then
            Msql = Msql & " WHERE ((TAbellaDepositi.Deposito) Like '" & SqlTesto(VdesDeposito.Text) & "%') "
        End If
        Msql = Msql & " Order by Deposito"
        MyRicerca = New FRicerca
        MyRicerca.VstringaSql = Msql
        MyRicerca.VnomeCampo = Vdeposito
        MyRicerca.VnomeCampo2 = VdesDeposito
        MyRicerca.VConnection = Module1.DBR
        MyRicerca.Vparametri = "Deposito,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Clearing a code box clears its paired description when focus leaves, so a stale description
    ''' never sits next to an empty code; a code typed by hand is not looked up. The handlers below
    ''' follow the same pattern.
    ''' </summary>
    Private Sub VCodCli1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VCodCli1.Leave
        If Me.VCodCli1.Text.Trim = "" Then
            Me.VdesCli.Text = ""
        End If
    End Sub

    Private Sub Vclasse3_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vclasse3.Leave
        If Me.Vclasse3.Text.Trim = "" Then
            Me.VDESCLASSE3.Text = ""
        End If
    End Sub

    Private Sub Vclasse2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vclasse2.Leave
        If Me.Vclasse2.Text.Trim = "" Then
            Me.VDESCLASSE2.Text = ""
        End If
    End Sub

    Private Sub Vclasse1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vclasse1.Leave
        If Me.Vclasse1.Text.Trim = "" Then
            Me.VDESCLASSE1.Text = ""
        End If
    End Sub

    Private Sub Vmarca_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vmarca.Leave
        If Me.Vmarca.Text.Trim = "" Then
            Me.VdesMArca.Text = ""
        End If

    End Sub

    Private Sub Vstagione_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vstagione.Leave
        If Me.Vstagione.Text.Trim = "" Then
            Me.VdesStagione.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Apart from the deposit lookup, this is the only place VdesDeposito changes, since
    ''' NuovaRicerca and ApriSelezioneDocumenti leave it as is.
    ''' </summary>
    Private Sub Vdeposito_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vdeposito.Leave
        If Me.Vdeposito.Text.Trim = "" Then
            Me.VdesDeposito.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Resets the fields without closing the search box or redrawing the chart.
    ''' </summary>
    Private Sub BnuovaRicerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BnuovaRicerca.Click
        Call NuovaRicerca()
    End Sub
End Class
