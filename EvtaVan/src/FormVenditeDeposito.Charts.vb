' Draws one depot's month-by-month sales value on the form's charts, fills that depot's twelve
' monthly boxes and its total, and saves the filters and window layout to the CFGPANEL0F panel
' configuration. CaricaIstogramma reads the year, the day/month range and the article filters from
' the form. It runs one aggregate ADODB query per month on DBR, and after each result row it
' redraws the whole series, calling CaricaChartNET for the column chart. The three depot boxes
' decide both the series colour and which group of labels receives the figures, so Pdeposito must
' match one of them for anything beyond the chart to show. SalvaStato stores the form's position,
' size and transparency flag under the same user, application and Progressivo key.
Imports ADODB
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class FormVenditeDeposito
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pdeposito filters the movements and picks the colour and label group. Serie names a new
    ''' chart series and must not already exist in the target chart, because a chart's series
    ''' collection rejects duplicate names. TipoGrafico selects LINE (Chart2), or BAR3D or 3DSPINE
    ''' (both Chart1); any other value sets up no series, yet the queries still run and fill the
    ''' boxes.
    ''' </summary>
    Sub CaricaIstogramma(TipoGrafico As String, Pdeposito As String, Serie As String)

        Dim TColore As Color
        Dim WDATA1 As String
        Dim WDATA2 As String
        Dim mese1 As Integer
        Dim mese2 As Integer
        Dim m As Integer
        Dim WTitoloLegenda As String
        Dim ntotale As Double
        ' Running total of the rounded monthly values; as a local Double it starts at 0 on each
        ' call and ends up in the depot's total box.
        Dim CalcolaGiacenza As Double
        ' Month abbreviations used as X values for the column chart; index 0 is January, matching
        ' the 0-based copy made in CaricaChartNET.
        Dim CMDName As String() = {"Gen", "Feb", "Mar", "Apr", "Mag", "Giu", "Lug", "Ago", "Set", "Ott", "Nov", "Dic"}
        Dim Mera As String
        Dim rs2 As New Recordset
        ' Indexed 1 to 12 by month number; slot 0 is never filled, and months outside the chosen
        ' range or with no rows stay 0.
        Dim TDati(12) As Double
        Dim TLabels(12) As Double
        Dim TValori(12) As Double
        Dim TARTICOLI(12) As String
        Dim i As Integer
        Dim y As Integer
        Dim p As Integer
        Dim Sqltemp As String
        Dim xlabel1 As String
        Dim xlabel2 As String

        WTitoloLegenda = "Analisi Venduto per Deposito "
        TARTICOLI(0) = "ARTICOLO1"
        ntotale = 0
        ' The routine stops here only when both the year and the start date are blank; the masked
        ' empty date field reads "__/__".
        If VANNO.Text.Trim() = "" And Vdata1.Text = "__/__" Then Exit Sub


        ' Vdata1 and Vdata2 hold dd/mm text, so characters 4-5 give the month: "15/03" gives 3. A
        ' blank start means the whole year, and a start with a blank end runs to December.
        If Vdata1.Text <> "__/__" And Vdata1.Text <> "" And Vdata1.Text.Trim <> "/" Then


            mese1 = CInt(Mid(Vdata1.Text, 4, 2))
            If Vdata2.Text <> "__/__" And Vdata2.Text <> "" And Vdata2.Text.Trim <> "/" Then
                mese2 = CInt(Mid(Vdata2.Text, 4, 2))
            Else
                mese2 = 12
            End If

        Else
            mese1 = 1
            mese2 = 12
        End If


        ' The colour comes from whichever of the three depot boxes holds Pdeposito; if two boxes
        ' hold the same code the later check wins, and if none matches TColore keeps its default
        ' empty colour.
        If Pdeposito = Vdeposito1.Text.Trim() Then
            TColore = Color.FromArgb(91, 156, 242)
        End If
        If Pdeposito = Vdeposito2.Text.Trim() Then
            TColore = Color.FromArgb(252, 190, 91)
        End If
        If Pdeposito = Vdeposito3.Text.Trim() Then
            TColore = Color.FromArgb(228, 90, 12)
        End If

        Select Case TipoGrafico
            Case "LINE"
                ' LINE uses Chart2 as a fast line and hides Chart1; the other two types do the
                ' reverse, so only one chart control shows at a time.
                Chart2.Series.Add(Serie)
                Chart2.Series(Serie).IsVisibleInLegend = False
                Chart2.Series(Serie).Points.Clear()
                Chart2.Titles("Title1").Text = WTitoloLegenda
                Chart2.Series(Serie).ChartType = SeriesChartType.FastLine
                Chart2.Series(Serie).Color = TColore
                Chart2.Visible = True
                Chart2.Series(Serie).IsValueShownAsLabel = True
                Chart2.ChartAreas("Default").AxisX.IsMarginVisible = True
                Chart2.Series(Serie).CustomProperties = "ShowMarkerLines = true"
                Chart1.Visible = False
            Case "BAR3D"
                ' BAR3D draws columns in a 3D area turned by 10 degrees, with anti-aliased shapes
                ' and text.
                Chart1.Series.Add(Serie)
                Chart1.Series(Serie).IsVisibleInLegend = False
                Chart1.Series(Serie).Points.Clear()
                Chart1.Visible = True
                Chart2.Visible = False
                Chart1.Series(Serie).ChartType = SeriesChartType.Column

                Chart1.AntiAliasing = AntiAliasingStyles.All
                Chart1.TextAntiAliasingQuality = TextAntiAliasingQuality.High
                Chart1.ChartAreas("Default").Area3DStyle.Rotation = 10
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True
                Chart1.Titles("Title1").Text = WTitoloLegenda
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False

                Chart1.Series(Serie).Color = TColore
                Chart1.Series(Serie).IsValueShownAsLabel = True
                Chart1.ChartAreas("Default").AxisX.IsMarginVisible = True
                Chart1.Series(Serie).CustomProperties = "ShowMarkerLines = true"
            Case "3DSPINE"

                ' 3DSPINE draws a spline in a 3D area tilted by 40 and turned by 20 degrees, with
                ' realistic lighting.
                Chart1.Series.Add(Serie)
                Chart1.Series(Serie).Points.Clear()
                Chart1.Series(Serie).IsVisibleInLegend = False

                Chart1.Visible = True
                Chart2.Visible = False
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False
                Chart1.ChartAreas("Default").Area3DStyle.Inclination = 40
                Chart1.ChartAreas("Default").Area3DStyle.Rotation = 20
                Chart1.ChartAreas("Default").Area3DStyle.LightStyle = LightStyle.Realistic

                Chart1.Series(Serie).ChartType = SeriesChartType.Spline
                Chart1.Series(Serie).IsValueShownAsLabel = True
                Chart1.ChartAreas("Default").AxisX.IsMarginVisible = True
                Chart1.Series(Serie).CustomProperties = "ShowMarkerLines = true"
                Chart1.Series(Serie).Color = TColore
        End Select

        ' TLabels has the same 13 slots as TDati, so this clears the whole of TDati.
        Array.Clear(TDati, 0, TLabels.Length)

        ' One query per month, so each month's total lands in its own slot of TDati.
        For m = mese1 To mese2

            ' Month number as two digits, e.g. 3 becomes "03", for the dd/mm/yyyy strings built
            ' below.
            Mera = m.ToString.PadLeft(2, "0"c)
            ' Only the first month starts on the day typed in Vdata1, read from characters 1-2;
            ' every other month starts on the 1st.
            If m = mese1 AndAlso Vdata1.Text <> "__/__" AndAlso Vdata1.Text <> "" AndAlso Vdata1.Text.Trim <> "/" Then
                xlabel1 = (Mid(Vdata1.Text, 1, 2)).ToString.PadLeft(2, "0"c)
            Else
                xlabel1 = "01"
            End If

            ' Only the last month ends on the day typed in Vdata2. Every other month ends on its
            ' last day in VANNO. For example, 15/03 to 10/05 queries 15/03 to 31/03, then 01/04 to
            ' 30/04, then 01/05 to 10/05, all in VANNO.
            If m = mese2 AndAlso Vdata2.Text <> "__/__" AndAlso Vdata2.Text <> "" AndAlso Vdata2.Text.Trim <> "/" Then
                xlabel2 = (Mid(Vdata2.Text, 1, 2)).ToString.PadLeft(2, "0"c)
            Else
                ' DaysInMonth accounts for leap years, so February of a leap VANNO ends on the
                ' 29th.
                xlabel2 = Date.DaysInMonth(VANNO.Text, m)
            End If

            WDATA1 = xlabel1 + "/" + Mera + "/" + VANNO.Text
            WDATA2 = xlabel2 + "/" + Mera + "/" + VANNO.Text
            ' The sum multiplies quantity by price and flips the sign, so a quantity of -3 at
            ' price 10 adds 30. Grouping by year yields at most one row, because both date bounds
            ' lie in VANNO.
            Sqltemp = "SELECT Year(TabellaMovMag.DataMov) AS BDANNO, "
            Sqltemp = Sqltemp & "Sum((TabellaMovMag.QtMov*TabellaMovMag.PrIva)*-1) AS TotaleValore "
            Sqltemp = Sqltemp & " FROM TabellaMovMag LEFT JOIN [ARTICOLI MAGAZZINO] ON TabellaMovMag.CodArt = [ARTICOLI MAGAZZINO].[cod articolo] "
            ' StringaTipiCausali must supply the bracketed list for IN; every typed filter below
            ' doubles its single quotes before being placed in the SQL text.
            Sqltemp = Sqltemp & " WHERE TabellaMovMag.CausaleMov IN " + StringaTipiCausali
            Sqltemp = Sqltemp & " AND TabellaMovMag.DataMov >= " & DataConv(WDATA1) & " "
            Sqltemp = Sqltemp & " AND TabellaMovMag.DataMov <= " & DataConv(WDATA2) & " "


            If VCodCli1.Text.Trim <> "" Then
                Sqltemp = Sqltemp & " and ([ARTICOLI MAGAZZINO].[cod fornitore] = '" & VCodCli1.Text.Replace("'", "''") & "' ) "
            End If

            ' The article code filter is a text range, compared as strings: a start code alone
            ' keeps all codes from it upward.
            If CodParte1.Text.Trim <> "" Then
                Sqltemp = Sqltemp & " and (TabellaMovMag.Codart >= '" & CodParte1.Text.Replace("'", "''") & "' ) "
                ' This upper bound is added when Codparte2 is filled too.
                If Codparte2.Text.Trim <> "" Then Sqltemp = Sqltemp & " And (TabellaMovMag.Codart <= '" & Codparte2.Text.Replace("'", "''") & "' ) "
            End If

            If Vclasse1.Text.Trim <> "" Then
                Sqltemp = Sqltemp & " and ([ARTICOLI MAGAZZINO].CodCat_1 = '" & Vclasse1.Text.Replace("'", "''") & "' ) "
            End If

            If Vclasse2.Text.Trim <> "" Then
                Sqltemp = Sqltemp & " and ([ARTICOLI MAGAZZINO].CodCat_2 = '" & Vclasse2.Text.Replace("'", "''") & "' ) "
            End If

            If Vclasse3.Text.Trim <> "" Then
                Sqltemp = Sqltemp & " and ([ARTICOLI MAGAZZINO].[cod categoria] = '" & Vclasse3.Text.Replace("'", "''") & "' ) "
            End If

            If Vmarca.Text.Trim <> "" Then
                Sqltemp = Sqltemp & " and ([ARTICOLI MAGAZZINO].[cod marca] = '" & Vmarca.Text.Replace("'", "''") & "' ) "
            End If

            If Vstagione.Text.Trim <> "" Then
                Sqltemp = Sqltemp & " and ([ARTICOLI MAGAZZINO].settore = '" & Vstagione.Text.Replace("'", "''") & "' ) "
            End If

            ' A blank Pdeposito leaves the query spanning all depots.
            If Pdeposito.Trim() <> "" Then
                Sqltemp = Sqltemp & " and (TabellaMovMag.CodDeposito = '" & Pdeposito.Trim().Replace("'", "''") & "' ) "
            End If

            Sqltemp = Sqltemp + "Group by Year(TabellaMovMag.DataMov)"

            ' rs2 is reused for every month, so it is closed at the end of each pass before the
            ' next open.
            rs2.Open(Sqltemp, DBR, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

            Cursor.Current = Cursors.Arrow
            ' Given the single year group, this body runs at most once per month.
            Do While rs2.EOF = False

                ' Math.Round to 0 places rounds halves to even, so 2.5 gives 2 and 3.5 gives 4;
                ' the total adds these rounded figures, not the raw sums.
                CalcolaGiacenza = CalcolaGiacenza + Math.Round(rs2.Fields("TotaleValore").Value, 0)
                TDati(m) = Math.Round(rs2.Fields("TotaleValore").Value, 0)
                rs2.MoveNext()
                ' p counts rows across all months; if it is still zero after the loop, the
                ' settings are not saved.
                p = p + 1
                ' All twelve boxes are rewritten after each row, so months not yet queried show 0
                ' until their turn. FormatNumber shows two decimals with digit grouping, so 1234
                ' shows as 1,234.00 under a culture using commas for grouping.
                If Pdeposito = Vdeposito1.Text.Trim() Then
                    VOR1.Text = FormatNumber(TDati(1), 2, TriState.False, TriState.False, TriState.True)
                    VOR2.Text = FormatNumber(TDati(2), 2, TriState.False, TriState.False, TriState.True)
                    VOR3.Text = FormatNumber(TDati(3), 2, TriState.False, TriState.False, TriState.True)
                    VOR4.Text = FormatNumber(TDati(4), 2, TriState.False, TriState.False, TriState.True)
                    VOR5.Text = FormatNumber(TDati(5), 2, TriState.False, TriState.False, TriState.True)
                    VOR6.Text = FormatNumber(TDati(6), 2, TriState.False, TriState.False, TriState.True)
                    VOR7.Text = FormatNumber(TDati(7), 2, TriState.False, TriState.False, TriState.True)
                    VOR8.Text = FormatNumber(TDati(8), 2, TriState.False, TriState.False, TriState.True)
                    VOR9.Text = FormatNumber(TDati(9), 2, TriState.False, TriState.False, TriState.True)
                    VOR10.Text = FormatNumber(TDati(10), 2, TriState.False, TriState.False, TriState.True)
                    VOR11.Text = FormatNumber(TDati(11), 2, TriState.False, TriState.False, TriState.True)
                    VOR12.Text = FormatNumber(TDati(12), 2, TriState.False, TriState.False, TriState.True)
                End If

                ' Same refresh for the second depot's label group.
                If Pdeposito = Vdeposito2.Text.Trim() Then
                    VFA1.Text = FormatNumber(TDati(1), 2, TriState.False, TriState.False, TriState.True)
                    VFA2.Text = FormatNumber(TDati(2), 2, TriState.False, TriState.False, TriState.True)
                    VFA3.Text = FormatNumber(TDati(3), 2, TriState.False, TriState.False, TriState.True)
                    VFA4.Text = FormatNumber(TDati(4), 2, TriState.False, TriState.False, TriState.True)
                    VFA5.Text = FormatNumber(TDati(5), 2, TriState.False, TriState.False, TriState.True)
                    VFA6.Text = FormatNumber(TDati(6), 2, TriState.False, TriState.False, TriState.True)
                    VFA7.Text = FormatNumber(TDati(7), 2, TriState.False, TriState.False, TriState.True)
                    VFA8.Text = FormatNumber(TDati(8), 2, TriState.False, TriState.False, TriState.True)
                    VFA9.Text = FormatNumber(TDati(9), 2, TriState.False, TriState.False, TriState.True)
                    VFA10.Text = FormatNumber(TDati(10), 2, TriState.False, TriState.False, TriState.True)
                    VFA11.Text = FormatNumber(TDati(11), 2, TriState.False, TriState.False, TriState.True)
                    VFA12.Text = FormatNumber(TDati(12), 2, TriState.False, TriState.False, TriState.True)
                End If

                ' Same refresh for the third depot's label group.
                If Pdeposito = Vdeposito3.Text.Trim() Then
                    VDAF1.Text = FormatNumber(TDati(1), 2, TriState.False, TriState.False, TriState.True)
                    VDAF2.Text = FormatNumber(TDati(2), 2, TriState.False, TriState.False, TriState.True)
                    VDAF3.Text = FormatNumber(TDati(3), 2, TriState.False, TriState.False, TriState.True)
                    VDAF4.Text = FormatNumber(TDati(4), 2, TriState.False, TriState.False, TriState.True)
                    VDAF5.Text = FormatNumber(TDati(5), 2, TriState.False, TriState.False, TriState.True)
                    VDAF6.Text = FormatNumber(TDati(6), 2, TriState.False, TriState.False, TriState.True)
                    VDAF7.Text = FormatNumber(TDati(7), 2, TriState.False, TriState.False, TriState.True)
                    VDAF8.Text = FormatNumber(TDati(8), 2, TriState.False, TriState.False, TriState.True)
                    VDAF9.Text = FormatNumber(TDati(9), 2, TriState.False, TriState.False, TriState.True)
                    VDAF10.Text = FormatNumber(TDati(10), 2, TriState.False, TriState.False, TriState.True)
                    VDAF11.Text = FormatNumber(TDati(11), 2, TriState.False, TriState.False, TriState.True)
                    VDAF12.Text = FormatNumber(TDati(12), 2, TriState.False, TriState.False, TriState.True)
                End If


                ' Lets the form repaint the boxes and chart between months instead of only at the
                ' end.
                Application.DoEvents()

                ' The whole 12-point series is rebuilt after each row, so the chart fills in month
                ' by month; LINE and 3DSPINE add points by position without X labels.
                Select Case TipoGrafico
                    Case "BAR3D"
                        CaricaChartNET(CMDName, TDati, TARTICOLI, Serie)
                    Case "LINE"
                        Chart2.Series(Serie).Points.Clear()

                        For y = 1 To 12
                            Chart2.Series(Serie).Points.AddY(TDati(y))
                        Next
                    Case "3DSPINE"
                        Chart1.Series(Serie).Points.Clear()

                        For i = 1 To 12
                            Chart1.Series(Serie).Points.AddY(TDati(i))
                        Next
                End Select


            Loop

            rs2.Close()

        Next m

        ' The total goes to the same depot group as the monthly figures.
        If Pdeposito = Vdeposito1.Text.Trim() Then
            VORTOTALE.Text = FormatNumber(CalcolaGiacenza, 2, TriState.False, TriState.False, TriState.True)
        End If

        If Pdeposito = Vdeposito2.Text.Trim() Then
            VFATotale.Text = FormatNumber(CalcolaGiacenza, 2, TriState.False, TriState.False, TriState.True)
        End If


        If Pdeposito = Vdeposito3.Text.Trim() Then
            VDAFTotale.Text = FormatNumber(CalcolaGiacenza, 2, TriState.False, TriState.False, TriState.True)
        End If

        ' Nothing is saved when no month returned a row.
        If p = 0 Then Exit Sub

        Dim CampiDB(10) As String
        Dim ValoriCampi(10) As String

        ' 31 slots, each a single space by default; slot 0 and slots 16 to 30 keep that space,
        ' while 1 to 15 take the year, filters, depots, chart type and dates in the fixed order
        ' below.
        Dim Campi_2 As String() = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " "}



        Campi_2(1) = VANNO.Text.Trim()
        Campi_2(2) = CodParte1.Text
        Campi_2(3) = Codparte2.Text
        Campi_2(4) = VCodCli1.Text
        Campi_2(5) = Vdeposito1.Text.Trim()
        Campi_2(6) = TipoGrafico
        Campi_2(7) = Vdeposito2.Text.Trim()
        Campi_2(8) = Vdeposito3.Text.Trim()
        Campi_2(9) = Vclasse1.Text.Trim()
        Campi_2(10) = Vclasse2.Text.Trim()
        Campi_2(11) = Vclasse3.Text.Trim()
        Campi_2(12) = Vmarca.Text.Trim()
        Campi_2(13) = Vstagione.Text.Trim()
        Campi_2(14) = Vdata1.Text
        Campi_2(15) = Vdata2.Text


        ' Key fields for the CFGPANEL0F row: user, application type and Progressivo. Only slots 0
        ' to 2 of the eleven are filled, and 2 is passed along with them.
        CampiDB(0) = "FUSER"
        ValoriCampi(0) = "'" & User & "'"
        CampiDB(1) = "FAPPLICAZ"
        ValoriCampi(1) = "'" & VTIPOAPPLICAZIONE.Text.Replace("'", "''") & "'"
        CampiDB(2) = "FPROGR"
        ' Progressivo goes in unquoted, as a number.
        ValoriCampi(2) = Progressivo

        SQLAggiornaStringasql("CFGPANEL0F", CampiDB, ValoriCampi, 2, Campi_2, User, VTIPOAPPLICAZIONE.Text, Progressivo)

    End Sub

    ''' <summary>
    ''' Copies the 1-based monthly values into a 0-based 12-slot array so they pair with Legend item
    ''' by item: valori(1) with "Gen", valori(12) with "Dic". DataBindXY replaces the series'
    ''' points, so each call redraws all twelve columns.
    ''' </summary>
    Sub CaricaChartNET(Legend As String(), valori As Double(), Articolo As String(), Serie As String)

        Dim ValoreSpaziato(11) As Double

        For i = 1 To 12

            ValoreSpaziato(i - 1) = valori(i)

        Next

        Chart1.Series(Serie).Points.DataBindXY(Legend, ValoreSpaziato)
    End Sub

    ''' <summary>
    ''' Saves the window's position, size and transparency flag under the same user, application and
    ''' Progressivo key as the filters; nothing is written when Progressivo is 0.
    ''' </summary>
    Sub SalvaStato()
        Dim CampiDB(10) As String
        Dim ValoriCampi(10) As String

        If Progressivo = 0 Then Exit Sub
        Dim trasp As String
        ' Transparency is stored as one letter: T when transparent, V otherwise.
        If Trasparente = True Then trasp = "T"
        If Trasparente = False Then trasp = "V"


        CampiDB(0) = "FUSER"
        ValoriCampi(0) = "'" & User & "'"
        CampiDB(1) = "FAPPLICAZ"
        ValoriCampi(1) = "'" & VTIPOAPPLICAZIONE.Text.Replace("'", "''") & "'"
        CampiDB(2) = "FPROGR"
        ValoriCampi(2) = Progressivo

        SQLScrivi("CFGPANEL0F", CampiDB, ValoriCampi, 2, User, VTIPOAPPLICAZIONE.Text, Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, trasp, Progressivo)

    End Sub

End Class
