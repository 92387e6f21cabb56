' Fills the monthly turnover charts and the per-month text boxes for one year, then saves the
' form's settings. CaricaIstogramma sets up Chart1 or Chart2 for the chosen chart type. For each
' month in the chosen range it runs one grouped ADO query over warehouse movements, filtered by
' the form's supplier, part code, class, brand, season and depot boxes. After each row it
' refreshes that year's twelve labels and redraws the chart, either through CaricaChartNET or
' CaricaPieNET or by adding points directly. SalvaStato separately stores window position, size
' and transparency under the same user, application and progressive key.
Imports adodb

Partial Public Class FormFatturatoMensile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Anno must match one of VANNO, VANNO2 or VANNO3 for a colour, labels and a total to be set;
    ''' when it matches more than one, the later checks override the earlier ones, so VANNO3 wins.
    ''' TipoGrafico selects the chart ("LINE" uses Chart2, the rest use Chart1), and Serie names the
    ''' series added to it.
    ''' </summary>
    Sub CaricaIstogramma(ByVal TipoGrafico As String, ByVal Anno As String, ByVal Serie As String)
        ' Sized 0..12 so the month number can be used directly as the index; slot 0 is never
        ' filled by the query loop.
        Dim VORE(12) As Double
        Dim VFA(12) As Double
        Dim VDAF(12) As Double
        Dim VARTICOLO(12) As String
        Dim rs As New Recordset
        Dim Titolo As String = "Analisi Fatturato Mensile"
        Dim oldtitolo As String
        Dim Colore As Color

        VARTICOLO(0) = "ARTICOLO1"

        ' Zero-based month labels used as X values by the chart helpers, so "Gen" pairs with
        ' VORE(1).
        Dim FFMESE1() As String = {"Gen", "Feb", "Mar", "Apr", "Mag", "Giu", "Lug", "Ago", "Set", "Ott", "Nov", "Dic"}

        Dim vgg As String

        Dim valore As Double = 0

        Dim mese, mese1, mese2, valore1 As Integer

        ' Vdata1 and Vdata2 are read as "dd/mm" masked text, where "__/__" is the empty mask.
        If Anno.Trim = "" And Vdata1.Text = "__/__" Then Exit Sub

        ' Months run from mese2 (start) to mese1 (end). For example, Vdata1 "15/03" and Vdata2
        ' "20/06" give mese2 = 3 and mese1 = 6. With no start date the whole year, 1 to 12, is
        ' used, and a missing end date also means 12.
        If Vdata1.Text <> "__/__" And Vdata1.Text <> "" And Vdata1.Text.Trim <> "/" Then
            mese2 = Mid(Vdata1.Text, 4, 2)
            If Vdata2.Text <> "__/__" And Vdata2.Text <> "" And Vdata2.Text.Trim <> "/" Then mese1 = Mid(Vdata2.Text, 4, 2) Else mese1 = 12
        Else
            mese2 = 1
            mese1 = 12
        End If

        ' When Anno matches none of the three year boxes, Colore keeps its default value.
        If Anno = VANNO.Text.Trim Then Colore = Color.FromArgb(91, 156, 242)
        If Anno = VANNO2.Text.Trim Then Colore = Color.FromArgb(252, 190, 91)
        If Anno = VANNO3.Text.Trim Then Colore = Color.FromArgb(228, 90, 12)

        Select Case TipoGrafico

            ' Only one of the two chart controls is left visible, so a LINE call hides Chart1 and
            ' every other chart type hides Chart2.
            Case "LINE"
                Chart2.Series.Add(Serie)
                Chart2.Series(Serie).IsVisibleInLegend = False
                Chart2.Series(Serie).Points.Clear()
                Chart2.Titles("Title1").Text = Titolo
                Chart2.Series(Serie).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart2.Series(Serie).Color = Colore
                Chart2.Series(Serie).IsValueShownAsLabel = True
                Chart2.ChartAreas("Default").AxisX.IsMarginVisible = True
                Chart2.Series(Serie).CustomProperties = "ShowMarkerLines = true"
                Chart2.Visible = True
                Chart1.Visible = False

            Case "BAR3D"
                Chart1.Series.Add(Serie)
                Chart1.Series(Serie).IsVisibleInLegend = False
                Chart1.Series(Serie).Points.Clear()
                Chart1.Visible = True
                Chart2.Visible = False
                Chart1.Series(Serie).ChartType = DataVisualization.Charting.SeriesChartType.Column
                Chart1.AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
                Chart1.TextAntiAliasingQuality = DataVisualization.Charting.TextAntiAliasingQuality.High
                Chart1.ChartAreas("Default").Area3DStyle.Rotation = 10
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True
                Chart1.Titles("Title1").Text = Titolo
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False
                Chart1.Series(Serie).Color = Colore
                Chart1.Series(Serie).Palette = DataVisualization.Charting.ChartColorPalette.None
                Chart1.Series(Serie).IsValueShownAsLabel = True
                Chart1.ChartAreas("Default").AxisX.IsMarginVisible = True
                Chart1.Series(Serie).CustomProperties = "ShowMarkerLines = true"

            Case "3DSPINE"
                Chart1.Series.Add(Serie)
                Chart1.Series(Serie).IsVisibleInLegend = False
                Chart1.Series(Serie).Points.Clear()
                Chart1.Visible = True
                Chart2.Visible = False
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False
                Chart1.ChartAreas("Default").Area3DStyle.Inclination = 40
                Chart1.ChartAreas("Default").Area3DStyle.Rotation = 20
                Chart1.ChartAreas("Default").Area3DStyle.LightStyle = DataVisualization.Charting.LightStyle.Realistic
                Chart1.Series(Serie).ChartType = DataVisualization.Charting.SeriesChartType.Spline
                Chart1.Series(Serie).IsValueShownAsLabel = True
                Chart1.ChartAreas("Default").AxisX.IsMarginVisible = True
                Chart1.Series(Serie).CustomProperties = "ShowMarkerLines = true"
                Chart1.Series(Serie).Color = Colore
                Chart1.Series(Serie).Palette = DataVisualization.Charting.ChartColorPalette.None

            Case "PIE"
                Chart1.Visible = True
                Chart2.Visible = False
                Chart1.Series.Add(Serie)
                Chart1.Series(Serie).Points.Clear()
                Chart1.Series(Serie).ChartType = DataVisualization.Charting.SeriesChartType.Doughnut
                Chart1.Series(Serie).Palette = DataVisualization.Charting.ChartColorPalette.None
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True


            ' Any other type sets up no chart, yet the queries, labels and settings save below
            ' still run; only the redraw step does nothing.
            Case Else

        End Select

        ' Starts every month at zero, so months outside the range, or with no matching rows, show
        ' 0 in the labels and the chart.
        Array.Clear(VORE, 0, VORE.Length)


        Dim STR0 As String

        Dim DATA1, DATA2 As String
        Dim GGMESE1, GGMESE2 As String
        Dim MESE0, GG0 As String

        Dim TOTALE As Double


        ' If the start month is later than the end month, the loop body never runs and only the
        ' totals and the exit check below take effect.
        For mese = mese2 To mese1
            ' Two-digit month for the date text, for example 3 becomes "03".
            MESE0 = mese.ToString.PadLeft(2, "0")

            ' Only the first month starts on the typed day, for example "15/03" gives "15"; later
            ' months start on the 1st.
            If mese = mese2 AndAlso Vdata1.Text <> "__/__" AndAlso Vdata1.Text <> "" AndAlso Vdata1.Text.Trim <> "/" Then
                GG0 = Mid(Vdata1.Text, 1, 2).ToString.PadLeft(2, "0")
            Else
                GG0 = "01"
            End If

            ' Only the last month ends on the day typed in Vdata2; earlier months end on the last
            ' day of that month in Anno (29 February in a leap year).
            If mese = mese1 AndAlso Vdata2.Text <> "__/__" AndAlso Vdata2.Text <> "" AndAlso Vdata2.Text.Trim <> "/" Then
                GGMESE1 = Mid(Vdata2.Text, 1, 2).ToString.PadLeft(2, "0")
            Else
                ' Otherwise the month ends on its last day in Anno, for example 30 for month 4.
                GGMESE1 = Date.DaysInMonth(Anno, mese)
            End If

            ' Both bounds lie in the same month of Anno and are passed through DataConv before
            ' going into the SQL text.
            DATA1 = GG0 & "/" & MESE0 & "/" & Anno
            DATA2 = GGMESE1 & "/" & MESE0 & "/" & Anno

            ' The product of quantity and price is negated before summing, so a movement with
            ' QtMov -2 and PrIva 10 adds +20. Grouping by year over a range inside one year yields
            ' at most one row, and no row when nothing matches.
            STR0 = "SELECT Year(TabellaMovMag.DataMov) AS BDANNO, Sum((TabellaMovMag.QtMov*TabellaMovMag.PrIva)*-1) AS TotaleValore "
            ' Because this is a LEFT JOIN, movements with no article record are counted unless an
            ' article filter below is added; a comparison against the missing article columns then
            ' excludes them.
            STR0 += " FROM TabellaMovMag LEFT JOIN [ARTICOLI MAGAZZINO] ON TabellaMovMag.CodArt = [ARTICOLI MAGAZZINO].[cod articolo] "
            ' Only movements whose CausaleMov is between 1 and 3 inclusive are summed.
            STR0 += " WHERE TabellaMovMag.CausaleMov >= 1 "
            STR0 += " And TabellaMovMag.CausaleMov <= 3 "
            STR0 += " AND TabellaMovMag.DataMov >= " & DataConv(DATA1) & " "
            STR0 += " AND TabellaMovMag.DataMov <= " & DataConv(DATA2) & " "

            If VCodCli1.Text.Trim <> "" Then
                ' Every text filter is embedded as a quoted literal with apostrophes doubled, so a
                ' code such as O'B becomes 'O''B'.
                STR0 += " and ([ARTICOLI MAGAZZINO].[cod fornitore] = '" & Replace(VCodCli1.Text, "'", "''") & "' ) "
            End If

            'Si aggiungono i campi del codice parte
            If CodParte1.Text.Trim <> "" Then
                ' Inclusive part code range, added only when the lower bound is filled; the upper
                ' bound is added only when it is filled too.
                STR0 += " and (TabellaMovMag.Codart >= '" & Replace(CodParte1.Text, "'", "''") & "' ) "
                If Codparte2.Text.Trim <> "" Then STR0 += " And (TabellaMovMag.Codart <= '" & Replace(Codparte2.Text, "'", "''") & "' ) "
            End If

            'Si aggiungono i campi delle classi
            If Vclasse1.Text.Trim <> "" Then STR0 += " and ([ARTICOLI MAGAZZINO].CodCat_1 = '" & Replace(Vclasse1.Text, "'", "''") & "' ) "
            If Vclasse2.Text.Trim <> "" Then STR0 += " and ([ARTICOLI MAGAZZINO].CodCat_2 = '" & Replace(Vclasse2.Text, "'", "''") & "' ) "
            If Vclasse3.Text.Trim <> "" Then STR0 += " and ([ARTICOLI MAGAZZINO].[cod categoria] = '" & Replace(Vclasse3.Text, "'", "''") & "' ) "
            'Si aggiungono i campi delle marche
            If Vmarca.Text.Trim <> "" Then STR0 += " and ([ARTICOLI MAGAZZINO].[cod marca] = '" & Replace(Vmarca.Text, "'", "''") & "' ) "
            'Si aggiungono i campi delle stagioni
            If Vstagione.Text.Trim <> "" Then STR0 += " and ([ARTICOLI MAGAZZINO].settore = '" & Replace(Vstagione.Text, "'", "''") & "' ) "

            ' Unlike the other filters, the depot text is trimmed before it is quoted.
            If Vdeposito.Text.Trim <> "" Then STR0 += " and (TabellaMovMag.CodDeposito = '" & Replace(Vdeposito.Text.Trim, "'", "''") & "' ) "

            STR0 += "Group by Year(TabellaMovMag.DataMov)"

            ' The same Recordset object is reused for every month, so it must be closed at the end
            ' of each pass before the next Open.
            rs.Open(STR0, DBR, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

            Cursor.Current = Cursors.Arrow
            Do While Not rs.EOF

                ' Each month's value is rounded to whole units before it is stored and added to
                ' the total. For example, 1234.56 becomes 1235 and later shows with ".00"
                ' decimals.
                TOTALE += Math.Round(rs.Fields("TotaleValore").Value, 0)
                VORE(mese) = Math.Round(rs.Fields("TotaleValore").Value, 0)
                rs.MoveNext()

                ' Counts rows read across all months; it decides below whether the settings are
                ' saved.
                valore1 += 1


                ' All twelve labels are rewritten after each row, so months not yet queried still
                ' show the 0 left by the clear above.
                If Anno = VANNO.Text.Trim Then
                    VOR1.Text = FormatNumber(VORE(1), 2, TriState.False, TriState.False, TriState.True)
                    VOR2.Text = FormatNumber(VORE(2), 2, TriState.False, TriState.False, TriState.True)
                    VOR3.Text = FormatNumber(VORE(3), 2, TriState.False, TriState.False, TriState.True)
                    VOR4.Text = FormatNumber(VORE(4), 2, TriState.False, TriState.False, TriState.True)
                    VOR5.Text = FormatNumber(VORE(5), 2, TriState.False, TriState.False, TriState.True)
                    VOR6.Text = FormatNumber(VORE(6), 2, TriState.False, TriState.False, TriState.True)
                    VOR7.Text = FormatNumber(VORE(7), 2, TriState.False, TriState.False, TriState.True)
                    VOR8.Text = FormatNumber(VORE(8), 2, TriState.False, TriState.False, TriState.True)
                    VOR9.Text = FormatNumber(VORE(9), 2, TriState.False, TriState.False, TriState.True)
                    VOR10.Text = FormatNumber(VORE(10), 2, TriState.False, TriState.False, TriState.True)
                    VOR11.Text = FormatNumber(VORE(11), 2, TriState.False, TriState.False, TriState.True)
                    VOR12.Text = FormatNumber(VORE(12), 2, TriState.False, TriState.False, TriState.True)
                End If


                If Anno = VANNO2.Text.Trim Then
                    VFA1.Text = FormatNumber(VORE(1), 2, TriState.False, TriState.False, TriState.True)
                    VFA2.Text = FormatNumber(VORE(2), 2, TriState.False, TriState.False, TriState.True)
                    VFA3.Text = FormatNumber(VORE(3), 2, TriState.False, TriState.False, TriState.True)
                    VFA4.Text = FormatNumber(VORE(4), 2, TriState.False, TriState.False, TriState.True)
                    VFA5.Text = FormatNumber(VORE(5), 2, TriState.False, TriState.False, TriState.True)
                    VFA6.Text = FormatNumber(VORE(6), 2, TriState.False, TriState.False, TriState.True)
                    VFA7.Text = FormatNumber(VORE(7), 2, TriState.False, TriState.False, TriState.True)
                    VFA8.Text = FormatNumber(VORE(8), 2, TriState.False, TriState.False, TriState.True)
                    VFA9.Text = FormatNumber(VORE(9), 2, TriState.False, TriState.False, TriState.True)
                    VFA10.Text = FormatNumber(VORE(10), 2, TriState.False, TriState.False, TriState.True)
                    VFA11.Text = FormatNumber(VORE(11), 2, TriState.False, TriState.False, TriState.True)
                    VFA12.Text = FormatNumber(VORE(12), 2, TriState.False, TriState.False, TriState.True)
                End If

                If Anno = VANNO3.Text.Trim Then
                    VDAF1.Text = FormatNumber(VORE(1), 2, TriState.False, TriState.False, TriState.True)
                    VDAF2.Text = FormatNumber(VORE(2), 2, TriState.False, TriState.False, TriState.True)
                    VDAF3.Text = FormatNumber(VORE(3), 2, TriState.False, TriState.False, TriState.True)
                    VDAF4.Text = FormatNumber(VORE(4), 2, TriState.False, TriState.False, TriState.True)
                    VDAF5.Text = FormatNumber(VORE(5), 2, TriState.False, TriState.False, TriState.True)
                    VDAF6.Text = FormatNumber(VORE(6), 2, TriState.False, TriState.False, TriState.True)
                    VDAF7.Text = FormatNumber(VORE(7), 2, TriState.False, TriState.False, TriState.True)
                    VDAF8.Text = FormatNumber(VORE(8), 2, TriState.False, TriState.False, TriState.True)
                    VDAF9.Text = FormatNumber(VORE(9), 2, TriState.False, TriState.False, TriState.True)
                    VDAF10.Text = FormatNumber(VORE(10), 2, TriState.False, TriState.False, TriState.True)
                    VDAF11.Text = FormatNumber(VORE(11), 2, TriState.False, TriState.False, TriState.True)
                    VDAF12.Text = FormatNumber(VORE(12), 2, TriState.False, TriState.False, TriState.True)
                End If

                ' Lets the form process pending messages so labels and the chart can repaint
                ' between monthly queries.
                Application.DoEvents()
                ' The chart is rebuilt from all twelve values each time, not extended by one
                ' point. LINE and 3DSPINE clear the series and add points 1 to 12 in order.
                Select Case TipoGrafico
                    Case "BAR3D"
                        CaricaChartNET(FFMESE1, VORE, VARTICOLO, Serie)

                    Case "PIE"
                        CaricaPieNET(FFMESE1, VORE, VARTICOLO, Serie)

                    Case "LINE"
                        Chart2.Series(Serie).Points.Clear()
                        For Y = 1 To 12

                            Chart2.Series(Serie).Points.AddY(VORE(Y))

                        Next

                    Case "3DSPINE"
                        Chart1.Series(Serie).Points.Clear()
                        For Y = 1 To 12

                            Chart1.Series(Serie).Points.AddY(VORE(Y))

                        Next

                End Select

            Loop
            rs.Close()
        Next
        ' The total covers only the months in the range and lands in the total box of the year
        ' column that Anno matched.
        If Anno = VANNO.Text.Trim Then VORTOTALE.Text = FormatNumber(TOTALE, 2, TriState.False, TriState.False, TriState.True)
        If Anno = VANNO2.Text.Trim Then VFATotale.Text = FormatNumber(TOTALE, 2, TriState.False, TriState.False, TriState.True)
        If Anno = VANNO3.Text.Trim Then VDAFTotale.Text = FormatNumber(TOTALE, 2, TriState.False, TriState.False, TriState.True)

        ' Nothing is saved when no month returned a row.
        If valore1 = 0 Then Exit Sub
        Dim CBLOOK(10) As String
        Dim CBVALORE(10) As String
        ' Thirty-one single-space slots. Slots 1 to 15 receive the current year boxes, filters,
        ' chart type and dates, and the rest stay " ".
        Dim STR() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ",
                               " ", " ", " ", " ", " ", " ", " ", " ", " ", " ",
                               " ", " ", " ", " ", " ", " ", " ", " ", " ", " ",
                               " "}

        STR(1) = VANNO.Text.Trim
        STR(2) = ""
        STR(3) = ""
        STR(4) = VCodCli1.Text
        STR(5) = " "
        STR(6) = TipoGrafico
        STR(7) = VANNO2.Text.Trim
        STR(8) = VANNO3.Text.Trim
        STR(9) = Vclasse1.Text.Trim
        STR(10) = Vclasse2.Text.Trim
        STR(11) = Vclasse3.Text.Trim
        STR(12) = Vmarca.Text.Trim
        STR(13) = Vstagione.Text.Trim
        STR(14) = Vdata1.Text
        STR(15) = Vdata2.Text

        ' Key column names paired with ready-made SQL literals: text values are quoted with
        ' apostrophes doubled, while Progressivo goes in unquoted.
        CBLOOK(0) = "FUSER"
        CBVALORE(0) = "'" & Replace(User, "'", "''") & "'"
        CBLOOK(1) = "FAPPLICAZ"
        CBVALORE(1) = "'" & Replace(VTIPOAPPLICAZIONE.Text, "'", "''") & "'"
        CBLOOK(2) = "FPROGR"
        CBVALORE(2) = Progressivo
        SQLAggiornaStringasql("CFGPANEL0F", CBLOOK, CBVALORE, 2, STR, User, VTIPOAPPLICAZIONE.Text, Progressivo)

    End Sub

    ''' <summary>
    ''' Copies months 1 to 12 into a zero-based array, so valori(1) ends up in VE(0) beside
    ''' Legend(0). The month names are then bound as X values of the named Chart1 series.
    ''' </summary>
    Sub CaricaChartNET(ByVal Legend() As String, ByVal valori() As Double, ByVal Articolo() As String, ByVal Serie As String)
        Dim VE(11) As Double
        Dim z As Integer

        For z = 1 To 12
            VE(z - 1) = valori(z)
        Next

        Chart1.Series(Serie).Points.DataBindXY(Legend, VE)

    End Sub

    ''' <summary>
    ''' Like CaricaChartNET, but each X label joins the month name and its value with two spaces,
    ''' for example "Gen  1500", so the doughnut slices carry their amounts.
    ''' </summary>
    Sub CaricaPieNET(ByVal Legend() As String, ByVal valori() As Double, ByVal Articolo() As String, ByVal Serie As String)
        Dim VE(11) As Double
        Dim PE(11) As String
        Dim z As Integer

        For z = 1 To 12
            VE(z - 1) = valori(z)
            ' The value is turned into text with the default conversion of the current culture.
            PE(z - 1) = Legend(z - 1) & "  " & valori(z)
        Next


        Chart1.Series(Serie).Points.DataBindXY(PE, VE)

    End Sub

    ''' <summary>
    ''' Saves the window's position, size and transparency flag to CFGPANEL0F under the user,
    ''' application and progressive key also used by CaricaIstogramma.
    ''' </summary>
    Sub SalvaStato()

        Dim CBLOOK(10) As String
        Dim CBVALORE(10) As String
        Dim TRASP As String

        ' A Progressivo of 0 means there is no key to save under, so nothing is written.
        If Progressivo = 0 Then Exit Sub

        ' Trasparente is stored as "T" when true and "V" when false.
        If Trasparente = True Then TRASP = "T"
        If Trasparente = False Then TRASP = "V"


        CBLOOK(0) = "FUSER"
        CBVALORE(0) = "'" & Replace(User, "'", "''") & "'"
        CBLOOK(1) = "FAPPLICAZ"
        CBVALORE(1) = "'" & Replace(VTIPOAPPLICAZIONE.Text, "'", "''") & "'"
        CBLOOK(2) = "FPROGR"
        CBVALORE(2) = Progressivo

        SQLScrivi("CFGPANEL0F", CBLOOK, CBVALORE, 2, User, VTIPOAPPLICAZIONE.Text, Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, TRASP, Progressivo)

    End Sub
End Class
