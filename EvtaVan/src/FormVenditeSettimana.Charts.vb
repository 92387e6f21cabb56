' Charts sales totals for one year, month by month or week by week, on this form's chart controls.
' CaricaIstogramma and CaricaIstogrammaSettimana read the same filter fields (year, date range,
' customer and article ranges). Each runs one query per month or week against the movement and
' receipt tables, fills the totals and draws them. When at least one row came back, each saves its
' filter values to CFGPANEL0F through SQLAggiornaStringasql. SalvaStato writes the window's
' position, size and transparency flag to the same table, keyed by user, application and
' Progressivo. The search-popup handler copies picked values back into the filter fields.
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class FormVenditeSettimana
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clause below can attach to CambiaProperty; the handler
    ''' runs only once an FRicerca instance has been assigned to this field.
    ''' </summary>
    Private WithEvents MyRicerca As MyRicerca.FRicerca
    ''' <summary>
    ''' Copies up to three returned strings into the controls carried by the event arguments. A
    ''' value that is blank after trimming leaves its target control's text as it was.
    ''' </summary>
    Private Sub fRicerca_RiceveParametri(ByVal sender As Object, ByVal e As MyRicerca.PassaParametri) Handles MyRicerca.CambiaProperty
        If e.ValoreStringa.Trim <> "" Then e.ValoreNomeCampo.Text = e.ValoreStringa
        If e.ValoreStringa2.Trim <> "" Then e.ValoreNomeCampo2.Text = e.ValoreStringa2
        If e.ValoreStringa3.Trim <> "" Then e.ValoreNomeCampo3.Text = e.ValoreStringa3
    End Sub

    ''' <summary>
    ''' Builds one total per month from x to Y. Each month runs its own query, stores the result in
    ''' QtaVenduta(month), updates the twelve VOR labels and redraws the chosen chart after every
    ''' row. TipoGrafico selects the chart: LINE draws on Chart2, while BAR3D and 3DSPINE draw on
    ''' Chart1. Any other value prepares and draws no chart, but totals are still computed and the
    ''' search is still saved.
    ''' </summary>
    Sub CaricaIstogramma(ByVal TipoGrafico As String)
        Dim Totale As Double, QtaVenduta(12) As Double, QtaOrdinato(12) As Double, Art(12) As String
        Dim x As Integer, Y As Integer, i As Integer
        Dim Conta As Integer, Gruppo As String
        Dim xMese As Integer, Gg As String, Mmm As String, ArticoloPadre As String, CodiceFor As String, CodMag As String, RifInt As String, ConRescons As String, CodCli As String
        Dim Da As String, a As String
        Dim X1 As Double, sqlDelete As String, ContaRecord As Integer
        Dim Sql As String, RsQuery As New ADODB.Recordset, Aggreg As String, TipoSoggetto As String
        ' Month labels used as the X values when CaricaChartNET binds the bar chart.
        Dim AsseX() As String = {"Gen", "Feb", "Mar", "Apr", "Mag", "Giu", "Lug", "Ago", "Set", "Ott", "Nov", "Dic"}
        Art(0) = "ARTICOLO1"
        Dim Vetto As Double, TotalVendutoOrdinato As Double

        Totale = 0
        Aggreg = "Analisi Venduto per Mese / Anno "
        ' A single customer code becomes the range from that customer to itself.
        If VCodCli1.Text.Trim <> "" And VCodCli2.Text.Trim = "" Then VCodCli2.Text = VCodCli1.Text

        ' Without a year or a start date there is nothing to bound the query, so nothing is drawn
        ' or saved.
        If VANNO.Text.Trim = "" And Vdata1.Text = "__/__/____" Then Exit Sub
        If Vdata1.Text <> "__/__/____" And Vdata1.Text <> "00.00.00" Then
            x = DateAndTime.Month(CType(Vdata1.Text, Date))
            ' An empty end date runs to December.
            If Vdata2.Text <> "__/__/____" And Vdata2.Text <> "00.00.00" Then Y = DateAndTime.Month(CType(Vdata2.Text, Date)) Else Y = 12
            VANNO.Text = DateAndTime.Year(CType(Vdata1.Text, Date))
        Else
            x = 1
            Y = 12
        End If

        ' Setup runs once per call: points are cleared, the chart type is set and the unused chart
        ' is hidden.
        Select Case TipoGrafico
            Case "LINE"
                Chart2.Series("Series1").Points.Clear()
                Chart2.Titles("Title1").Text = Aggreg
                Chart2.Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart2.Visible = True
                Chart1.Visible = False
            Case "BAR3D"
                Chart1.Series("Series1").Points.Clear()
                Chart1.Visible = True
                Chart2.Visible = False
                Chart1.Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Column
                Chart1.AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
                Chart1.TextAntiAliasingQuality = DataVisualization.Charting.TextAntiAliasingQuality.High
                Chart1.ChartAreas("Default").Area3DStyle.Rotation = 10
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True
                Chart1.Titles("Title1").Text = Aggreg
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False
            ' Inclination, LightStyle, value labels and marker lines set here are not reset by the
            ' BAR3D branch. They therefore stay on Chart1 if BAR3D runs later in the same session.
            Case "3DSPINE"
                Chart1.Series("Series1").Points.Clear()
                Chart1.Visible = True
                Chart2.Visible = False
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False
                Chart1.ChartAreas("Default").Area3DStyle.Inclination = 40
                Chart1.ChartAreas("Default").Area3DStyle.Rotation = 20

                Chart1.ChartAreas("Default").Area3DStyle.LightStyle = DataVisualization.Charting.LightStyle.Realistic
                Chart1.Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Spline
                Chart1.Series("Series1").IsValueShownAsLabel = True
                Chart1.ChartAreas("Default").AxisX.IsMarginVisible = True
                Chart1.Series("Series1").CustomProperties = "ShowMarkerLines = true"

        End Select

        Dim QtaOrd As Decimal

        ' Months outside x..Y, and months that return no row, stay at zero in the labels and in
        ' the chart.
        Array.Clear(QtaVenduta, 0, QtaVenduta.Length)

        For xMese = x To Y
            ' Two-digit month for the date strings, for example 3 becomes "03".
            Mmm = xMese.ToString.PadLeft(2, "0")
            ' Only the first month starts on Vdata1's day and only the last month ends on Vdata2's
            ' day. For example, 15/03 to 10/05 queries 15/03 onward, then April from 01/04, then
            ' May up to 10/05. Other months end on their last day in VANNO.
            If xMese = x AndAlso Vdata1.Text <> "__/__/____" AndAlso Vdata1.Text <> "00.00.00" Then
                Dim pp As Integer
                pp = DateAndTime.Day(CType(Vdata1.Text, Date))
                Gg = (pp).ToString.PadLeft(2, "0")
            Else
                Gg = "01"
            End If
            If xMese = Y AndAlso Vdata2.Text <> "__/__/____" AndAlso Vdata2.Text <> "00.00.00" Then
                Dim pp As Integer
                pp = DateAndTime.Day(CType(Vdata2.Text, Date))

                a = (pp).ToString.PadLeft(2, "0")
            Else
                ' Last day of the month in VANNO's year, for example February of a leap year gives
                ' 29. VANNO.Text is converted implicitly to the year argument.
                a = Date.DaysInMonth(VANNO.Text, CInt(Mmm))
            End If
            ' Both bounds are built as dd/MM/yyyy strings, and whatever DataConv returns is
            ' spliced into the SQL. Every bound lies in VANNO's year, so the GROUP BY on the year
            ' yields at most one row per month.
            Da = Gg & "/" & Mmm & "/" & VANNO.Text
            a = a & "/" & Mmm & "/" & VANNO.Text
            ' ESEGUI IL CONTEGGIO SUL FATTURATO,PRIMA NETTO
            Sql = "SELECT Year(TabellaMovMag.DataMov) as BDANNO, SUM(Tcorrispettivi.TotaleCorrispettivo) as Qta1 "
            ' The LEFT JOIN keeps movements without a matching receipt, but their null amounts add
            ' nothing to the SUM.
            Sql = Sql & " FROM TabellaMovMag LEFT JOIN TCorrispettivi ON TabellaMovMag.RifDoc = TCorrispettivi.RifDoc "
            Sql = Sql & " WHERE TabellaMovMag.CausaleMov = 3 "
            ' -- CERCA TUTTI I DATI DA ABDATA1 A ABDATA2
            Sql = Sql & " AND TabellaMovMag.DataMov >= " & DataConv(Da) & " "
            Sql = Sql & " AND TabellaMovMag.DataMov <= " & DataConv(a) & " "
            ' -- Aggiunge il clientefornitore nella selezione
            If VCodCli2.Text.Trim <> "" Then
                Sql = Sql & " and (TCorrispettivi.Codcli >= " & Val(VCodCli1.Text) & " ) "
                Sql = Sql & " And (TCorrispettivi.Codcli <= " & Val(VCodCli2.Text) & " ) "
            End If

            If CodParte1.Text.Trim <> "" Then
                ' Article codes are compared as text, with quotes doubled so they stay inside the
                ' literal. A blank Codparte2 leaves the range open upward. Codparte2 is ignored
                ' when CodParte1 is blank.
                Sql = Sql & " and (TabellaMovMag.Codart >= '" & Replace(CodParte1.Text, "'", "''") & "' ) "
                If Codparte2.Text.Trim <> "" Then Sql = Sql & " And (TabellaMovMag.Codart <= '" & Replace(Codparte2.Text, "'", "''") & "' ) "
            End If
            Sql = Sql & "Group by Year(TabellaMovMag.DataMov)"

            RsQuery.Open(Sql, DBR, 1, 3)

            Cursor.Current = Cursors.Arrow()
            Do While RsQuery.EOF = False
                ' A month that returns no row, or whose movements have no receipt (a null SUM),
                ' keeps its zero from Array.Clear.
                If Not IsDBNull(RsQuery.Fields("Qta1").Value) Then
                Totale = Totale + RsQuery.Fields("Qta1").Value
                QtaVenduta(xMese) = RsQuery.Fields("Qta1").Value
                End If
                RsQuery.MoveNext()
                ContaRecord = ContaRecord + 1
                ' Two decimals, no leading zero, no parentheses for negatives, with digit
                ' grouping. For example 1234.5 shows as 1,234.50 and 0.5 as .50, using the current
                ' culture's separators.
                VOR1.Text = FormatNumber(QtaVenduta(1), 2, TriState.False, TriState.False, TriState.True)
                VOR2.Text = FormatNumber(QtaVenduta(2), 2, TriState.False, TriState.False, TriState.True)
                VOR3.Text = FormatNumber(QtaVenduta(3), 2, TriState.False, TriState.False, TriState.True)
                VOR4.Text = FormatNumber(QtaVenduta(4), 2, TriState.False, TriState.False, TriState.True)
                VOR5.Text = FormatNumber(QtaVenduta(5), 2, TriState.False, TriState.False, TriState.True)
                VOR6.Text = FormatNumber(QtaVenduta(6), 2, TriState.False, TriState.False, TriState.True)
                VOR7.Text = FormatNumber(QtaVenduta(7), 2, TriState.False, TriState.False, TriState.True)
                VOR8.Text = FormatNumber(QtaVenduta(8), 2, TriState.False, TriState.False, TriState.True)
                VOR9.Text = FormatNumber(QtaVenduta(9), 2, TriState.False, TriState.False, TriState.True)
                VOR10.Text = FormatNumber(QtaVenduta(10), 2, TriState.False, TriState.False, TriState.True)
                VOR11.Text = FormatNumber(QtaVenduta(11), 2, TriState.False, TriState.False, TriState.True)
                VOR12.Text = FormatNumber(QtaVenduta(12), 2, TriState.False, TriState.False, TriState.True)
                ' Lets the form repaint, so the labels and the chart grow month by month while the
                ' queries run.
                Application.DoEvents()
                Select Case TipoGrafico
                    Case "BAR3D"
                        ' BAR3D rebinds all twelve months at once. LINE and 3DSPINE clear the
                        ' series and re-add twelve points, so months not yet queried plot as zero.
                        CaricaChartNET(AsseX, QtaVenduta, Art)
                    Case "LINE"
                        Chart2.Series("Series1").Points.Clear()
                        For i = 1 To 12
                            Chart2.Series("Series1").Points.AddY(QtaVenduta(i))
                        Next
                    Case "3DSPINE"
                        Chart1.Series("Series1").Points.Clear()
                        For i = 1 To 12
                            Chart1.Series("Series1").Points.AddY(QtaVenduta(i))
                        Next
                End Select
            Loop
            RsQuery.Close()

        Next
        ' The total is shown even when no row was returned.
        VORTOTALE.Text = FormatNumber(Totale, 2, TriState.False, TriState.False, TriState.True)
        If ContaRecord = 0 Then
            Exit Sub
        End If
        ' SE CERCA DI MEMORIZZARE UNA RICERCA ALLORA INSERISCILA NEL DATABASE

        Dim ArrayCampi(10) As String, ArrayValori(10) As String, S(30) As String
        ' Every slot starts as a single space; only slots 1 to 6 then receive the filter values
        ' and the chart type.
        S(0) = " " : S(1) = " " : S(2) = " " : S(3) = " " : S(4) = " " : S(5) = " " : S(6) = " " : S(7) = " " : S(8) = " " : S(9) = " " : S(10) = " " : S(11) = " " : S(12) = " " : S(13) = " " : S(14) = " " : S(15) = " " : S(16) = " " : S(17) = " " : S(18) = " " : S(19) = " " : S(20) = " " : S(21) = " " : S(22) = " " : S(23) = " " : S(24) = " " : S(25) = " " : S(26) = " " : S(27) = " " : S(28) = " " : S(29) = " " : S(30) = " "
        S(1) = VANNO.Text
        S(2) = CodParte1.Text
        S(3) = Codparte2.Text
        S(4) = VCodCli1.Text
        S(5) = VCodCli2.Text
        S(6) = TipoGrafico

        ' The key columns are user, application type and Progressivo. The text values are quoted,
        ' while Progressivo goes in as a bare number. Indexes 0 to 2 are filled, and 2 is passed
        ' alongside them.
        ArrayCampi(0) = "FUSER" : ArrayValori(0) = "'" & User & "'"
        ArrayCampi(1) = "FAPPLICAZ" : ArrayValori(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        ArrayCampi(2) = "FPROGR" : ArrayValori(2) = CStr(Progressivo)
        SQLAggiornaStringasql("CFGPANEL0F", ArrayCampi, ArrayValori, 2, S, User, VTIPOAPPLICAZIONE.Text, Progressivo)

    End Sub
    ''' <summary>
    ''' Weekly form of CaricaIstogramma. It runs one query per week number from x to Y and appends
    ''' one point per week to the chart. It updates only VORTOTALE, not the monthly VOR labels.
    ''' Points are never cleared inside the loop, so the clears at setup are what keep an earlier
    ''' run's points off the chart.
    ''' </summary>
    Sub CaricaIstogrammaSettimana(ByVal TipoGrafico As String)
        Dim Totale As Double, QtaVenduta(12) As Double, QtaOrdinato(12) As Double, Art(12) As String
        Dim x As Integer, Y As Integer, i As Integer
        Dim Conta As Integer, Gruppo As String
        Dim xMese As Integer, Gg As String, Mmm As String, ArticoloPadre As String, CodiceFor As String, CodMag As String, RifInt As String, ConRescons As String, CodCli As String
        Dim Da As DateTime, a As DateTime
        Dim X1 As Double, sqlDelete As String, ContaRecord As Integer
        Dim Sql As String, RsQuery As New ADODB.Recordset, Aggreg As String, TipoSoggetto As String
        Dim AsseX() As String = {"Gen", "Feb", "Mar", "Apr", "Mag", "Giu", "Lug", "Ago", "Set", "Ott", "Nov", "Dic"}
        Dim Vetto As Double, TotalVendutoOrdinato As Double
        Dim DataAl, DataDal As Date, Ggsettimana As Integer, Nsettimana As Integer
        Dim DataWeek As Date
        Totale = 0
        Aggreg = "Analisi Venduto per Settimana "
        If VCodCli1.Text.Trim <> "" And VCodCli2.Text.Trim = "" Then VCodCli2.Text = VCodCli1.Text

        ' Unlike the monthly version, "00.00.00" also counts as an empty start date here.
        If VANNO.Text.Trim = "" And (Vdata1.Text = "__/__/____" Or Vdata1.Text = "00.00.00") Then Exit Sub
        If Vdata1.Text <> "__/__/____" And Vdata1.Text <> "00.00.00" Then
            ' Week numbers come from DatePart with Monday as the first day of the week. An empty
            ' end date runs to week 52. An end week earlier than the start week leaves the loop
            ' empty.
            x = DatePart(DateInterval.WeekOfYear, CType(Vdata1.Text, Date), FirstDayOfWeek.Monday)
            If Vdata2.Text <> "__/__/____" And Vdata2.Text <> "00.00.00" Then Y = DatePart(DateInterval.WeekOfYear, CType(Vdata2.Text, Date), FirstDayOfWeek.Monday) Else Y = 52
            VANNO.Text = DateAndTime.Year(CType(Vdata1.Text, Date))
        Else
            x = 1
            Y = 52
        End If

        Select Case TipoGrafico
            Case "LINE"
                Chart2.Series("Series1").Points.Clear()
                Chart2.Titles("Title1").Text = Aggreg
                Chart2.Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart2.Visible = True
                Chart1.Visible = False
            Case "BAR3D"
                Chart1.Series("Series1").Points.Clear()
                Chart1.Visible = True
                Chart2.Visible = False
                Chart1.Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Column
                Chart1.AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
                Chart1.TextAntiAliasingQuality = DataVisualization.Charting.TextAntiAliasingQuality.High
                Chart1.ChartAreas("Default").Area3DStyle.Rotation = 10
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True
                Chart1.Titles("Title1").Text = Aggreg
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False
            Case "3DSPINE"
                Chart1.Series("Series1").Points.Clear()
                Chart1.Visible = True
                Chart2.Visible = False
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False
                Chart1.ChartAreas("Default").Area3DStyle.Inclination = 40
                Chart1.ChartAreas("Default").Area3DStyle.Rotation = 20

                Chart1.ChartAreas("Default").Area3DStyle.LightStyle = DataVisualization.Charting.LightStyle.Realistic
                Chart1.Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Spline
                Chart1.Series("Series1").IsValueShownAsLabel = True
                Chart1.ChartAreas("Default").AxisX.IsMarginVisible = True
                Chart1.Series("Series1").CustomProperties = "ShowMarkerLines = true"

        End Select
        Array.Clear(QtaVenduta, 0, QtaVenduta.Length)

        For Nsettimana = x To Y
            ' The first week starts at 1 January plus its Monday-based weekday plus one day. For
            ' example, if 1 January falls on a Wednesday, Weekday returns 3, so week 1 starts on 5
            ' January. Each later week starts 7 days after the one before, so week 2 starts on 12
            ' January. The date text is parsed with CDate under the current culture.
            DataWeek = DateAndTime.DateAdd(DateInterval.Day, Weekday(CDate("01/01/" & VANNO.Text), FirstDayOfWeek.Monday) + 1, CDate("01/01/" & VANNO.Text))
            DataWeek = DateAndTime.DateAdd(DateInterval.Day, 7 * (Nsettimana - 1), DataWeek)
            Da = DataWeek
            ' The range runs from Da to six days later, and both ends are included by the >= and
            ' <= below.
            a = DateAndTime.DateAdd(DateInterval.Day, 6, Da)
            ' Reset each week so a week with no row, or only null sums, plots as zero.
            Vetto = 0


            ' ESEGUI IL CONTEGGIO SUL FATTURATO,PRIMA NETTO
            Sql = "SELECT Year(TabellaMovMag.DataMov) as BDANNO, SUM(Tcorrispettivi.TotaleCorrispettivo) as Qta1 "
            Sql = Sql & " FROM TabellaMovMag LEFT JOIN TCorrispettivi ON TabellaMovMag.RifDoc = TCorrispettivi.RifDoc "
            Sql = Sql & " WHERE TabellaMovMag.CausaleMov = 3 "
            ' -- CERCA TUTTI I DATI DA ABDATA1 A ABDATA2
            Sql = Sql & " AND TabellaMovMag.DataMov >= " & DataConv(Da) & " "
            Sql = Sql & " AND TabellaMovMag.DataMov <= " & DataConv(a) & " "
            ' -- Aggiunge il clientefornitore nella selezione
            If VCodCli2.Text.Trim <> "" Then
                Sql = Sql & " and (TCorrispettivi.Codcli >= " & Val(VCodCli1.Text) & " ) "
                Sql = Sql & " And (TCorrispettivi.Codcli <= " & Val(VCodCli2.Text) & " ) "
            End If

            If CodParte1.Text.Trim <> "" Then
                Sql = Sql & " and (TabellaMovMag.Codart >= '" & Replace(CodParte1.Text, "'", "''") & "' ) "
                If Codparte2.Text.Trim <> "" Then Sql = Sql & " And (TabellaMovMag.Codart <= '" & Replace(Codparte2.Text, "'", "''") & "' ) "
            End If
            Sql = Sql & "Group by Year(TabellaMovMag.DataMov)"

            ' A week that runs into the next year can return one row per year. Totale adds each of
            ' them, while Vetto keeps only the last row read.
            RsQuery.Open(Sql, DBR, 1, 3)

            Cursor.Current = Cursors.Arrow()
            Do While RsQuery.EOF = False
                If Not IsDBNull(RsQuery.Fields("Qta1").Value) Then
                Vetto = RsQuery.Fields("Qta1").Value
                Totale = Totale + RsQuery.Fields("Qta1").Value
                End If
                ContaRecord = ContaRecord + 1

                RsQuery.MoveNext()

                Application.DoEvents()
            Loop
            RsQuery.Close()
            ' Each week gets one point, added in week order: LINE on Chart2, the others on Chart1.
            Select Case TipoGrafico
                Case "LINE"

                    Chart2.Series("Series1").Points.AddY(Vetto)


                Case "3DSPINE", "BAR3D"


                    Chart1.Series("Series1").Points.AddY(Vetto)


            End Select
        Next
        VORTOTALE.Text = FormatNumber(Totale, 2, TriState.False, TriState.False, TriState.True)

        If ContaRecord = 0 Then
            Exit Sub
        End If
        ' SE CERCA DI MEMORIZZARE UNA RICERCA ALLORA INSERISCILA NEL DATABASE

        Dim ArrayCampi(10) As String, ArrayValori(10) As String, S(30) As String
        S(0) = " " : S(1) = " " : S(2) = " " : S(3) = " " : S(4) = " " : S(5) = " " : S(6) = " " : S(7) = " " : S(8) = " " : S(9) = " " : S(10) = " " : S(11) = " " : S(12) = " " : S(13) = " " : S(14) = " " : S(15) = " " : S(16) = " " : S(17) = " " : S(18) = " " : S(19) = " " : S(20) = " " : S(21) = " " : S(22) = " " : S(23) = " " : S(24) = " " : S(25) = " " : S(26) = " " : S(27) = " " : S(28) = " " : S(29) = " " : S(30) = " "
        S(1) = VANNO.Text
        S(2) = CodParte1.Text
        S(3) = Codparte2.Text
        S(4) = VCodCli1.Text
        S(5) = VCodCli2.Text
        S(6) = TipoGrafico

        ArrayCampi(0) = "FUSER" : ArrayValori(0) = "'" & User & "'"
        ArrayCampi(1) = "FAPPLICAZ" : ArrayValori(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        ArrayCampi(2) = "FPROGR" : ArrayValori(2) = CStr(Progressivo)
        SQLAggiornaStringasql("CFGPANEL0F", ArrayCampi, ArrayValori, 2, S, User, VTIPOAPPLICAZIONE.Text, Progressivo)

    End Sub

    ''' <summary>
    ''' Configures the Super2d3dGraph1 control as 3D bars with month legends, and a title that ends
    ''' with Anno. It then plots elements 1 to 12 of valoriOrdini as a single series; index 0 is not
    ''' read.
    ''' </summary>
    Sub CaricaChart(ByVal Legend() As String, ByVal valori() As Double, ByVal valoriOrdini() As Double, ByVal Anno As String)
        Dim FAB As Super2d3dGraphLibrary.SeriesFactory
        With Super2d3dGraph1
            .AutoRefresh = True
            ' Legend S1  (for instance S1 = day1 S2 = day2 S3 = day3...)
            .ItemsLegend = {"Gen", "Feb", "Mar", "Apr", "Mag", "Giu", "Lug", "Ago", "Set", "Ott", "Nov", "Dic"}
            ' Your license key
            .LicenseeIdentifier = "YOUR_LICENSE_KEY"
            ' Title
            .Title = "Analisi Venduto per Mese / Anno " & Anno
            ' Style=Histogram3D
            .Style = Super2d3dGraphLibrary.STYLE2D3D.BAR3D
            ' Series borders color (n pens for n series)
            .SeriesBorderStyle = New System.Drawing.Pen() {New System.Drawing.Pen(System.Drawing.Color.FromArgb(-16777216), 1.0F), New System.Drawing.Pen(System.Drawing.Color.FromArgb(CType((CType(255, Byte)), Integer), CType((CType(0, Byte)), Integer), CType((CType(0, Byte)), Integer), CType((CType(0, Byte)), Integer)), 1.0F)}
            .SeriesColor = New System.Drawing.Color() {CType(System.Drawing.Color.PeachPuff, System.Drawing.Color)}
            ' Series Colors (n brushes for n series)
            .SeriesFillStyle = New System.Drawing.Brush() {New System.Drawing.SolidBrush(CType(System.Drawing.Color.PeachPuff, System.Drawing.Color)), New System.Drawing.SolidBrush(CType(System.Drawing.Color.PowderBlue, System.Drawing.Color))}
            ' Series Legends
            ' SeriesLegend[0] is the Legend item for the first series and so on..
            .SeriesLegend = {"Venduto"}
            ' Line style for each serie
            .SeriesLineStyle = New System.Drawing.Pen() {New System.Drawing.Pen(System.Drawing.Color.FromArgb(CType((CType(255, Byte)), Integer), CType((CType(212, Byte)), Integer), CType((CType(246, Byte)), Integer), CType((CType(135, Byte)), Integer)), 3.0F), New System.Drawing.Pen(System.Drawing.Color.FromArgb(CType((CType(255, Byte)), Integer), CType((CType(206, Byte)), Integer), CType((CType(150, Byte)), Integer), CType((CType(215, Byte)), Integer)), 3.0F)}
            ' Pictures for each serie  (1 picture for each serie)  (no picture, set to null or remove)
            .SeriesPictures = New System.Drawing.Image() {Nothing, Nothing}
            ' Hide x grid line and x labels of the chart if you want
            .ShowXAxis = True
            ' Show the value formatting "0" for int, "0.00" for 2 digits precision....
            .ValuesFormat = "0"
            ' How will be showed the values of the columns: ABOVE, BELOW or INSIDE (default) the columns.
            .ValuesLocationStyle = Super2d3dGraphLibrary.STYLECAPTIONLOCATION.Below
            ' Y axis format
            .YAxisNumericFormat = "0"
            ' Show values into the chart
            .ShowValues = False
            ' A new factory collects the twelve values in month order. ApplyTo hands them to the
            ' control, and Refresh redraws it.
            FAB = New Super2d3dGraphLibrary.SeriesFactory
            FAB.AddValue(valoriOrdini(1))
            FAB.AddValue(valoriOrdini(2))
            FAB.AddValue(valoriOrdini(3))
            FAB.AddValue(valoriOrdini(4))
            FAB.AddValue(valoriOrdini(5))
            FAB.AddValue(valoriOrdini(6))
            FAB.AddValue(valoriOrdini(7))
            FAB.AddValue(valoriOrdini(8))
            FAB.AddValue(valoriOrdini(9))
            FAB.AddValue(valoriOrdini(10))
            FAB.AddValue(valoriOrdini(11))
            FAB.AddValue(valoriOrdini(12))
            FAB.ApplyTo(Super2d3dGraph1)
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Binds twelve month values to Chart1, pairing each with a label from Legend.
    ''' </summary>
    Sub CaricaChartNET(ByVal Legend() As String, ByVal valori() As Double, ByVal Articolo() As String)
        'SERIE 1
        Dim valoriTMP(11) As Double
        ' The callers' arrays hold months at indexes 1 to 12, so values are shifted down to match
        ' Legend's 0-based labels. For example, valori(1), January, goes to valoriTMP(0) and pairs
        ' with "Gen".
        For i As Integer = 1 To 12
            valoriTMP(i - 1) = CType(valori(i), Double)
        Next
        Chart1.Series("Series1").Points.DataBindXY(Legend, valoriTMP)

    End Sub
    ''' <summary>
    ''' Stores the form's position, size and a T or V flag from Trasparente in CFGPANEL0F, keyed by
    ''' user, application and Progressivo.
    ''' </summary>
    Public Sub SalvaStato()
        ' SE CERCA DI MEMORIZZARE UNA RICERCA ALLORA INSERISCILA NEL DATABASE
        Dim ArrayCampi(10) As String, ArrayValori(10) As String, S As String
        ' With Progressivo at 0 there is no record key, so nothing is written.
        If Progressivo = 0 Then Exit Sub
        If Trasparente Then S = "T"
        If Trasparente = False Then S = "V"
        ArrayCampi(0) = "FUSER" : ArrayValori(0) = "'" & User & "'"
        ArrayCampi(1) = "FAPPLICAZ" : ArrayValori(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        ArrayCampi(2) = "FPROGR" : ArrayValori(2) = CStr(Progressivo)
        SQLScrivi("CFGPANEL0F", ArrayCampi, ArrayValori, 2, User, VTIPOAPPLICAZIONE.Text, Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, S, Progressivo)

    End Sub

End Class
