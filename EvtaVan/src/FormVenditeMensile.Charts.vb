' Draws one year's monthly sales value as a chart series, fills that year's row of monthly and
' total text boxes, and saves the form's filter settings and window layout. CaricaIstogramma
' prepares a series on Chart1 or Chart2 according to the chart kind, then runs one aggregate query
' per month in the chosen range. After each returned row it redraws the whole series and the
' matching year's twelve boxes from the monthly array VALORIZZZATO. Bar charts are drawn through
' CaricaChartNET, which moves the 1-based monthly values into a 0-based array. When at least one
' row came back, the filters are packed into a positional array and saved under the user,
' application and Progressivo key, the same key SalvaStato uses for position, size and
' transparency.
Imports ADODB
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class FormVenditeMensile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TipoGrafico is "LINE", "BAR3D" or "3DSPINE"; any other value still queries and fills the
    ''' boxes but draws nothing. Anno must equal the text of VANNO, VANNO2 or VANNO3 to get a colour
    ''' and a row of boxes, and Serie names the series added to the chart.
    ''' </summary>
    Sub CaricaIstogramma(ByVal TipoGrafico As String, ByVal Anno As String, ByVal Serie As String)

        Dim Velo_chiave_annot As String


        Dim GiorniPerMese(12) As Double
        Dim StrNomeMese As String
        Dim NumDaData As Integer
        Dim NumAData As Integer
        Dim DataDa As String
        Dim DataA As String
        Dim TotMese As Double
        Dim ErroreInt As Integer
        Dim DataDaPerBD As Date
        Dim DataAPerBD As Date
        Dim AreaRaggruppamento As String
        Dim Riga As Integer
        Dim x As Double

        Dim MeseCorrente As Integer
        Dim Dim_Categorie As Integer
        Dim ColoreSerie As Color
        Dim Dim_Serie As Integer
        Dim VContatore As Integer
        Dim Nome_Categorie() As String
        Dim GIACENZA(0 To 12) As Double
        ' Slots 1 to 12 hold the months and slot 0 is never read, so month numbers index it
        ' directly.
        Dim VALORIZZZATO(0 To 12) As Double
        Dim SINALE As Double
        Dim Indice As Integer
        Dim MySQL1 As String
        Dim testolAVORO As String
        Dim rs As ADODB.Recordset
        Dim RIS As Integer
        Dim Totale As Double
        Dim PunCella As Integer

        Dim Appoggio As String
        Dim AppoggioData As Date
        Dim NumCol As Integer
        Dim NomeCampo As String
        Dim VConto As Integer
        ' These labels become the X categories of the bar chart through CaricaChartNET.
        Dim ArrayNomiMesi() As String = {"Gen", "Feb", "Mar", "Apr", "Mag", "Giu", "Lug", "Ago", "Set", "Ott", "Nov", "Dic"}

        Nome_Categorie = ArrayNomiMesi
        rs = New ADODB.Recordset

        AreaRaggruppamento = "Analisi Venduto per Mese "
        Dim ArrayColonne() As String
        ReDim ArrayColonne(0 To 12)
        ArrayColonne(0) = "ARTICOLO1"
        Totale = 0
        ' "__/__" is the text of an untouched masked date box, so the method gives up only when
        ' both the year and the start date are missing.
        If Anno.Trim = "" And Vdata1.Text = "__/__" Then Exit Sub

        ' The date boxes hold day/month as "dd/mm", so characters 4 and 5 give the month: "15/03"
        ' yields 3. A blank end date runs the range to December, and a blank start date means the
        ' whole year whatever the end date holds.
        If Vdata1.Text <> "__/__" And Vdata1.Text <> "" And Vdata1.Text.Trim <> "/" Then
            NumDaData = CInt(Mid(Vdata1.Text, 4, 2))
            NumAData = If(Vdata2.Text <> "__/__" AndAlso Vdata2.Text <> "" AndAlso Vdata2.Text.Trim <> "/", CInt(Mid(Vdata2.Text, 4, 2)), 12)
        Else
            NumDaData = 1
            NumAData = 12
        End If
        '--------------inizio leggo le serie -------------
        'Calcolo il colore delle serie

        If Anno = VANNO.Text.Trim Then ColoreSerie = System.Drawing.Color.FromArgb(91, 156, 242)
        ' The checks run in order, so a year matching more than one box gets the later colour, and
        ' a year matching none leaves ColoreSerie at its default empty colour.
        If Anno = VANNO2.Text.Trim Then ColoreSerie = System.Drawing.Color.FromArgb(252, 190, 91)
        If Anno = VANNO3.Text.Trim Then ColoreSerie = System.Drawing.Color.FromArgb(228, 90, 12)

        ' LINE draws on Chart2 and the other two kinds on Chart1, hiding the other chart.
        ' Series.Add throws if a series with this name already exists, so each call needs a new
        ' Serie name or a chart emptied beforehand.
        Select Case TipoGrafico
            Case "LINE"
                Chart2.Series.Add(Serie)
                Chart2.Series(Serie).IsVisibleInLegend = False
                Chart2.Series(Serie).Points.Clear()
                Chart2.Titles("Title1").Text = AreaRaggruppamento
                Chart2.Series(Serie).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart2.Series(Serie).Color = ColoreSerie
                Chart2.Visible = True
                Chart2.Series(Serie).IsValueShownAsLabel = True
                Chart2.ChartAreas("Default").AxisX.IsMarginVisible = True 'Controllo dei margini del grafico
                'poner = true los margenes del eje x
                'y = false si desea que el grafico inicie en el punto cero, es decir no deja espacios al costado derecho
                Chart2.Series(Serie).CustomProperties = "ShowMarkerLines = true" 'Rayas en el eje horizontal 
                'que indican el lugar exacto en el cual está un determinado punto 
                Chart1.Visible = False
            Case "BAR3D"
                Chart1.Series.Add(Serie)
                Chart1.Series(Serie).IsVisibleInLegend = False
                Chart1.Series(Serie).Points.Clear()
                Chart1.Visible = True
                Chart2.Visible = False
                Chart1.Series(Serie).ChartType = DataVisualization.Charting.SeriesChartType.Column
                'Modifico alcune proprietà di default per il disegno
                Chart1.AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All 'Bordi meno spigolosi
                Chart1.TextAntiAliasingQuality = System.Windows.Forms.DataVisualization.Charting.TextAntiAliasingQuality.High 'Testi + leggibili
                Chart1.ChartAreas("Default").Area3DStyle.Rotation = 10 'Gradi di rotazione del grafico
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True 'Basta cambiare in false
                'per leggere senza la distorsione prospettica
                Chart1.Titles("Title1").Text = AreaRaggruppamento
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False
                Chart1.Series(Serie).Color = ColoreSerie
                Chart1.Series(Serie).IsValueShownAsLabel = True
                Chart1.ChartAreas("Default").AxisX.IsMarginVisible = True
                Chart1.Series(Serie).CustomProperties = "ShowMarkerLines = true"
            Case "3DSPINE"
                Chart1.Series.Add(Serie)
                Chart1.Series(Serie).Points.Clear()
                Chart1.Series(Serie).IsVisibleInLegend = False
                Chart1.Visible = True
                Chart2.Visible = False
                Chart1.ChartAreas("Default").Area3DStyle.Enable3D = True
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False
                Chart1.ChartAreas("Default").Area3DStyle.Inclination = 40
                Chart1.ChartAreas("Default").Area3DStyle.Rotation = 20
                Chart1.ChartAreas("Default").Area3DStyle.LightStyle = DataVisualization.Charting.LightStyle.Realistic
                Chart1.Series(Serie).ChartType = DataVisualization.Charting.SeriesChartType.Spline
                Chart1.Series(Serie).IsValueShownAsLabel = True
                Chart1.ChartAreas("Default").AxisX.IsMarginVisible = True 'Controllo dei margini del grafico
                'poner = true los margenes del eje x
                'y = false si desea que el grafico inicie en el punto cero, es decir no deja espacios al costado derecho
                Chart1.Series(Serie).CustomProperties = "ShowMarkerLines = true"
                Chart1.Series(Serie).Color = ColoreSerie
        End Select

        ' Both arrays have 13 slots, so the whole array is zeroed; months outside the range stay 0
        ' in the boxes and on the chart.
        Array.Clear(VALORIZZZATO, 0, GIACENZA.Length)
        ' One query per month; if the start month is after the end month the loop never runs, Riga
        ' stays 0 and nothing is saved.
        For MeseCorrente = NumDaData To NumAData
            StrNomeMese = MeseCorrente.ToString.PadLeft(2, CChar("0"))
            ' Only the first month starts on the Vdata1 day and only the last month ends on the
            ' Vdata2 day. With "15/03", "10/05" and 2023, the ranges are 15/03/2023 to 31/03/2023,
            ' the whole of April, and 01/05/2023 to 10/05/2023.
            If MeseCorrente = NumDaData AndAlso Vdata1.Text <> "__/__" AndAlso Vdata1.Text <> "" AndAlso Vdata1.Text.Trim <> "/" Then
                DataDa = Mid(Vdata1.Text, 1, 2).ToString.PadLeft(2, CChar("0"))
            Else
                DataDa = "01"
            End If
            If MeseCorrente = NumAData AndAlso Vdata2.Text <> "__/__" AndAlso Vdata2.Text <> "" AndAlso Vdata2.Text.Trim <> "/" Then
                DataA = Mid(Vdata2.Text, 1, 2).ToString.PadLeft(2, CChar("0"))
            Else
                ' DaysInMonth follows leap years: February 2024 ends on 29 and February 2023 on
                ' 28.
                DataA = Date.DaysInMonth(Anno, CInt(StrNomeMese))
            End If
            DataDa = DataDa & "/" & StrNomeMese & "/" & Anno
            DataA = DataA & "/" & StrNomeMese & "/" & Anno


            ' Each movement counts as quantity times PrIva, negated, so a movement with QtMov -3
            ' and PrIva 10 adds 30. Both date bounds lie in Anno, so grouping by year returns at
            ' most one row per month.
            testolAVORO = "SELECT Year(TabellaMovMag.DataMov) AS BDANNO, Sum((TabellaMovMag.QtMov*TabellaMovMag.PrIva)*-1) AS TotaleValore "
            testolAVORO &= " FROM TabellaMovMag LEFT JOIN [ARTICOLI MAGAZZINO] ON TabellaMovMag.CodArt = [ARTICOLI MAGAZZINO].[cod articolo] "
            ' StringaTipiCausali must already be a bracketed list that IN accepts; only movements
            ' with these causals are summed.
            testolAVORO = testolAVORO & " WHERE TabellaMovMag.CausaleMov IN " & StringaTipiCausali
            ' Both date bounds are inclusive.
            testolAVORO = testolAVORO & " AND TabellaMovMag.DataMov >= " & DataConv(DataDa) & " "
            testolAVORO = testolAVORO & " AND TabellaMovMag.DataMov <= " & DataConv(DataA) & " "
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'FILTRO CODICE CLIENTE'
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''
            If VCodCli1.Text.Trim <> "" Then
                ' Only the articles of the supplier picked are included.
                testolAVORO = testolAVORO & " and ([ARTICOLI MAGAZZINO].[cod fornitore] = '" & VCodCli1.Text.Replace("'", "''") & "' ) "
            End If
            'Da QUI
            If CodParte1.Text.Trim <> "" Then
                ' The article range is compared as text, and the upper bound is applied only when
                ' a lower bound is given; Codparte2 alone filters nothing.
                testolAVORO = testolAVORO & " and (TabellaMovMag.Codart >= '" & CodParte1.Text.Replace("'", "''") & "' ) "
                If Codparte2.Text.Trim <> "" Then testolAVORO = testolAVORO & " And (TabellaMovMag.Codart <= '" & Codparte2.Text.Replace("'", "''") & "' ) "
            End If
            ' Each optional filter is added with AND only when its box is not blank, and doubling
            ' single quotes keeps the typed text inside the string literal.
            If Vclasse1.Text.Trim <> "" Then
                testolAVORO = testolAVORO & " and ([ARTICOLI MAGAZZINO].CodCat_1 = '" & Vclasse1.Text.Replace("'", "''") & "' ) "
            End If
            If Vclasse2.Text.Trim <> "" Then
                testolAVORO = testolAVORO & " and ([ARTICOLI MAGAZZINO].CodCat_2 = '" & Vclasse2.Text.Replace("'", "''") & "' ) "
            End If
            If Vclasse3.Text.Trim <> "" Then
                testolAVORO = testolAVORO & " and ([ARTICOLI MAGAZZINO].[cod categoria] = '" & Vclasse3.Text.Replace("'", "''") & "' ) "
            End If
            If Vmarca.Text.Trim <> "" Then
                testolAVORO = testolAVORO & " and ([ARTICOLI MAGAZZINO].[cod marca] = '" & Vmarca.Text.Replace("'", "''") & "' ) "
            End If
            If Vstagione.Text.Trim <> "" Then
                testolAVORO = testolAVORO & " and ([ARTICOLI MAGAZZINO].settore = '" & Vstagione.Text.Replace("'", "''") & "' ) "
            End If
            ' The deposit filter is on the movement itself, not on the article record like the
            ' filters above.
            If Vdeposito.Text.Trim <> "" Then
                testolAVORO = testolAVORO & " and (TabellaMovMag.CodDeposito = '" & Vdeposito.Text.Replace("'", "''") & "' ) "
            End If

            'a QUI
            testolAVORO &= "Group by Year(TabellaMovMag.DataMov)"
            ' The same recordset is reused each month, so it has to be closed before the next
            ' Open.
            rs.Open(testolAVORO, DBR, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            Cursor.Current = Cursors.Arrow
            Do Until rs.EOF()
                ' Math.Round with 0 digits rounds halves to even, so 2.5 becomes 2 and 3.5 becomes
                ' 4; the total adds these rounded values, so it equals the sum of the monthly
                ' boxes.
                Totale = Totale + Math.Round(rs.Fields("TotaleValore").Value, 0)
                VALORIZZZATO(MeseCorrente) = Math.Round(rs.Fields("TotaleValore").Value, 0)
                rs.MoveNext()
                Riga = Riga + 1
                ' All twelve boxes are rewritten after every row, so months already read keep
                ' their value and months not yet queried show 0. FormatNumber shows two decimals,
                ' groups thousands and writes negatives with a minus sign.
                If Anno = VANNO.Text.Trim Then
                    VOR1.Text = FormatNumber(VALORIZZZATO(1), 2, TriState.False, TriState.False, TriState.True)
                    VOR2.Text = FormatNumber(VALORIZZZATO(2), 2, TriState.False, TriState.False, TriState.True)
                    VOR3.Text = FormatNumber(VALORIZZZATO(3), 2, TriState.False, TriState.False, TriState.True)
                    VOR4.Text = FormatNumber(VALORIZZZATO(4), 2, TriState.False, TriState.False, TriState.True)
                    VOR5.Text = FormatNumber(VALORIZZZATO(5), 2, TriState.False, TriState.False, TriState.True)
                    VOR6.Text = FormatNumber(VALORIZZZATO(6), 2, TriState.False, TriState.False, TriState.True)
                    VOR7.Text = FormatNumber(VALORIZZZATO(7), 2, TriState.False, TriState.False, TriState.True)
                    VOR8.Text = FormatNumber(VALORIZZZATO(8), 2, TriState.False, TriState.False, TriState.True)
                    VOR9.Text = FormatNumber(VALORIZZZATO(9), 2, TriState.False, TriState.False, TriState.True)
                    VOR10.Text = FormatNumber(VALORIZZZATO(10), 2, TriState.False, TriState.False, TriState.True)
                    VOR11.Text = FormatNumber(VALORIZZZATO(11), 2, TriState.False, TriState.False, TriState.True)
                    VOR12.Text = FormatNumber(VALORIZZZATO(12), 2, TriState.False, TriState.False, TriState.True)
                End If
                ' Second-year values go to the VFA boxes and third-year values to the VDAF boxes.
                If Anno = VANNO2.Text.Trim Then
                    VFA1.Text = FormatNumber(VALORIZZZATO(1), 2, TriState.False, TriState.False, TriState.True)
                    VFA2.Text = FormatNumber(VALORIZZZATO(2), 2, TriState.False, TriState.False, TriState.True)
                    VFA3.Text = FormatNumber(VALORIZZZATO(3), 2, TriState.False, TriState.False, TriState.True)
                    VFA4.Text = FormatNumber(VALORIZZZATO(4), 2, TriState.False, TriState.False, TriState.True)
                    VFA5.Text = FormatNumber(VALORIZZZATO(5), 2, TriState.False, TriState.False, TriState.True)
                    VFA6.Text = FormatNumber(VALORIZZZATO(6), 2, TriState.False, TriState.False, TriState.True)
                    VFA7.Text = FormatNumber(VALORIZZZATO(7), 2, TriState.False, TriState.False, TriState.True)
                    VFA8.Text = FormatNumber(VALORIZZZATO(8), 2, TriState.False, TriState.False, TriState.True)
                    VFA9.Text = FormatNumber(VALORIZZZATO(9), 2, TriState.False, TriState.False, TriState.True)
                    VFA10.Text = FormatNumber(VALORIZZZATO(10), 2, TriState.False, TriState.False, TriState.True)
                    VFA11.Text = FormatNumber(VALORIZZZATO(11), 2, TriState.False, TriState.False, TriState.True)
                    VFA12.Text = FormatNumber(VALORIZZZATO(12), 2, TriState.False, TriState.False, TriState.True)
                End If
                If Anno = VANNO3.Text.Trim Then
                    VDAF1.Text = FormatNumber(VALORIZZZATO(1), 2, TriState.False, TriState.False, TriState.True)
                    VDAF2.Text = FormatNumber(VALORIZZZATO(2), 2, TriState.False, TriState.False, TriState.True)
                    VDAF3.Text = FormatNumber(VALORIZZZATO(3), 2, TriState.False, TriState.False, TriState.True)
                    VDAF4.Text = FormatNumber(VALORIZZZATO(4), 2, TriState.False, TriState.False, TriState.True)
                    VDAF5.Text = FormatNumber(VALORIZZZATO(5), 2, TriState.False, TriState.False, TriState.True)
                    VDAF6.Text = FormatNumber(VALORIZZZATO(6), 2, TriState.False, TriState.False, TriState.True)
                    VDAF7.Text = FormatNumber(VALORIZZZATO(7), 2, TriState.False, TriState.False, TriState.True)
                    VDAF8.Text = FormatNumber(VALORIZZZATO(8), 2, TriState.False, TriState.False, TriState.True)
                    VDAF9.Text = FormatNumber(VALORIZZZATO(9), 2, TriState.False, TriState.False, TriState.True)
                    VDAF10.Text = FormatNumber(VALORIZZZATO(10), 2, TriState.False, TriState.False, TriState.True)
                    VDAF11.Text = FormatNumber(VALORIZZZATO(11), 2, TriState.False, TriState.False, TriState.True)
                    VDAF12.Text = FormatNumber(VALORIZZZATO(12), 2, TriState.False, TriState.False, TriState.True)
                End If

                ' Lets the form repaint between months, so the chart fills in as each query
                ' returns.
                Application.DoEvents()
                ' The series is rebuilt from the whole array each time rather than appended to, so
                ' it always ends with 12 points, zero for months outside the range.
                Select Case TipoGrafico
                    Case "BAR3D"
                        CaricaChartNET(Nome_Categorie, VALORIZZZATO, ArrayColonne, Serie)
                    Case "LINE"
                        Chart2.Series(Serie).Points.Clear()
                        For I As Integer = 1 To 12
                            Chart2.Series(Serie).Points.AddY(VALORIZZZATO(I))
                        Next
                    Case "3DSPINE"
                        Chart1.Series(Serie).Points.Clear()
                        For I As Integer = 1 To 12
                            Chart1.Series(Serie).Points.AddY(VALORIZZZATO(I))
                        Next
                End Select

            Loop
            rs.Close()
        Next
        ' The year's total goes to the total box of the row whose year matches Anno.
        If Anno = VANNO.Text.Trim Then VORTOTALE.Text = FormatNumber(Totale, 2, TriState.False, TriState.False, TriState.True)
        If Anno = VANNO2.Text.Trim Then VFATotale.Text = FormatNumber(Totale, 2, TriState.False, TriState.False, TriState.True)
        If Anno = VANNO3.Text.Trim Then VDAFTotale.Text = FormatNumber(Totale, 2, TriState.False, TriState.False, TriState.True)
        'Salvo la stringa di sql
        If Riga = 0 Then Exit Sub

        ' Reached only when at least one month returned a row.
        Dim C1(0 To 10) As String
        Dim C2(0 To 10) As String
        ' 31 slots of a single space; slots 0, 5 and 16 to 30 are never filled and are passed on
        ' as a space.
        Dim Arraysql() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ",
                                    " ", " ", " ", " ", " ", " ", " ", " ", " ", " ",
                                    " ", " ", " ", " ", " ", " ", " ", " ", " ", " ",
                                    " "}

        ' The positions are fixed: 1 first year, 2 and 3 article range, 4 supplier, 6 chart kind,
        ' 7 and 8 the other years, 9 to 13 class, brand and season, 14 and 15 the date boxes.
        ' Vdeposito is not stored.
        Arraysql(1) = VANNO.Text.Trim
        Arraysql(2) = CodParte1.Text
        Arraysql(3) = Codparte2.Text
        Arraysql(4) = VCodCli1.Text
        Arraysql(5) = " "
        Arraysql(6) = TipoGrafico
        Arraysql(7) = VANNO2.Text.Trim
        Arraysql(8) = VANNO3.Text.Trim
        Arraysql(9) = Vclasse1.Text.Trim
        Arraysql(10) = Vclasse2.Text.Trim
        Arraysql(11) = Vclasse3.Text.Trim
        Arraysql(12) = Vmarca.Text.Trim
        Arraysql(13) = Vstagione.Text.Trim
        Arraysql(14) = Vdata1.Text
        Arraysql(15) = Vdata2.Text

        ' C1 holds key column names and C2 their values; text values are wrapped in quotes while
        ' Progressivo goes in as a bare number.
        C1(0) = "FUSER"
        C2(0) = "'" & User & "'"
        C1(1) = "FAPPLICAZ"
        C2(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        C1(2) = "FPROGR"
        C2(2) = Progressivo

        ' The 2 is the last index filled in C1 and C2, so only the three key pairs are passed
        ' along with the filter array.
        SQLAggiornaStringasql("CFGPANEL0F", C1, C2, 2, Arraysql, User, VTIPOAPPLICAZIONE.Text, Progressivo)
    End Sub


    ''' <summary>
    ''' Legend supplies the X categories and valori the monthly values at indexes 1 to 12; both must
    ''' hold twelve usable entries.
    ''' </summary>
    Sub CaricaChartNET(ByVal Legend() As String, ByVal valori() As Double, ByVal Articolo() As String, ByVal Serie As String)

        Dim valoriMatrice(0 To 11) As Double
        Dim Prossimo As Integer
        ' Shifts each month down one slot: valori(1), January, lands in valoriMatrice(0), next to
        ' Legend(0) "Gen".
        For Prossimo = 1 To 12
            valoriMatrice(Prossimo - 1) = CDbl(valori(Prossimo))
        Next
        ' Wrapping valoriMatrice in an outer array passes one set of Y values, so each point gets
        ' one Y value paired with one month label.
        Me.Chart1.Series(Serie).Points.DataBindXY(Legend, {valoriMatrice})
    End Sub

    ''' <summary>
    ''' Saves the form's position, size and transparency under the same user, application and
    ''' Progressivo key used for the filters; with Progressivo 0 nothing is written.
    ''' </summary>
    Sub SalvaStato()
        Dim C1(0 To 10) As String
        Dim C2(0 To 10) As String

        If Progressivo = 0 Then Exit Sub
        Dim StringaTRasparenza As String
        ' "T" is stored when the form is transparent and "V" otherwise.
        If Trasparente = True Then StringaTRasparenza = "T"
        If Trasparente = False Then StringaTRasparenza = "V"
        C1(0) = "FUSER"
        C2(0) = "'" & User & "'"
        C1(1) = "FAPPLICAZ"
        C2(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        C1(2) = "FPROGR"
        C2(2) = Progressivo

        ' Location and Size are read when SalvaStato is called, so the values written are the
        ' form's current bounds.
        SQLScrivi("CFGPANEL0F", C1, C2, 2, User, VTIPOAPPLICAZIONE.Text, Location.X, Location.Y, Size.Width, Size.Height, StringaTRasparenza, Progressivo)

    End Sub

End Class
