Imports ADODB
Imports System.Windows.Forms.DataVisualization.Charting
''' <summary>
''' Charts the monthly total of supplier orders for up to three years, and shows the per-month
''' figures in rows of labels. Compilasql clears both charts and then calls CaricaIstogramma once
''' for each filled year field. Each call runs one grouped SUM query per month, fills an array
''' indexed by month, copies it into that year's labels, redraws the series and finally saves the
''' search settings. Chart1 holds the column and 3D spline views and Chart2 the line view, and only
''' one of them is visible at a time. SalvaStato writes the position, size and transparency to
''' CFGPANEL0F on moves, resizes and toggles, and the row is deleted when the form closes.
''' </summary>
Public Class FormOrdinatoFornMensile
    ''' <summary>
    ''' Backing field of VstringaSql.
    ''' </summary>
    Public XStringaSql As String
    Private blnMoving As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    Dim blnClick As Boolean = False
    Dim XMouseDownX As Integer
    Dim XMouseDownY As Integer
    Dim Xresize As Boolean = False
    ''' <summary>
    ''' Identifies this panel's CFGPANEL0F row together with the user and the application; a value
    ''' of 0 makes SalvaStato write nothing.
    ''' </summary>
    Public Progressivo As Integer
    Public Trasparente As Boolean
    Dim SalvaWidth As Integer
    Dim SalvaHeight As Integer

    ''' <summary>
    ''' Declared WithEvents so that the CambiaProperty handler attaches to each new dialog assigned
    ''' in Button3 and Button4.
    ''' </summary>
    Private WithEvents MyRicerca As MyRicerca.FRicerca

    Public Sub New()
        InitializeComponent()
        AddHandler Chart1.MouseDown, AddressOf Chart1_MouseDown
    End Sub

    ''' <summary>
    ''' Handles CambiaProperty from the search dialog: each non-blank returned string is written
    ''' into the control paired with it, so blank values leave that control's text unchanged.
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
    ''' Builds one year's series. It takes a month range from Vdata1 and Vdata2, or January to
    ''' December when no start date is set. It queries each month's order total into Vor(month),
    ''' mirrors the values into the label row of the matching year and redraws the chosen chart
    ''' after each row read. Last it writes the year total and, if any month returned a row, stores
    ''' the search settings. Series names must be unique within a chart, so callers clear the series
    ''' first.
    ''' </summary>
    Public Sub CaricaIstogramma(ByVal TipoGrafico As String, ByVal Anno As String, ByVal Serie As String)
        ' Month-indexed arrays running from 0 to 12; slot 0 is never filled, so month m lives in
        ' Vor(m).
        Dim Vor(12) As Double
        Dim Vfa(12) As Double
        Dim Vdaf(12) As Double
        Dim articolo(12) As String
        Dim I As Integer
        Dim mese As String

        Dim XGiorno1 As String
        Dim XGiorno2 As String

        Dim MeseOriginale As Integer
        Dim MeseFinale As Integer

        Dim StringaSQL As String
        Dim valore As Double
        Dim Contatore As Integer

        Dim LABELTITOLO As String

        Dim VALORECOLORE As Color
        Dim XTipo As String

        Dim XIAS As Integer
        Dim XIAV As Integer

        Dim VDS As Recordset

        ' X-axis labels, 0-based; CaricaChartNET pairs NOMEMESE(0) with Vor(1).
        Dim NOMEMESE(11) As String

        Dim GIORNO1 As String
        Dim GIORNO2 As String


        NOMEMESE(0) = "Gen"
        NOMEMESE(1) = "Feb"
        NOMEMESE(2) = "Mar"
        NOMEMESE(3) = "Apr"
        NOMEMESE(4) = "Mag"
        NOMEMESE(5) = "Giu"
        NOMEMESE(6) = "Lug"
        NOMEMESE(7) = "Ago"
        NOMEMESE(8) = "Set"
        NOMEMESE(9) = "Ott"
        NOMEMESE(10) = "Nov"
        NOMEMESE(11) = "Dic"


        VDS = New Recordset

        LABELTITOLO = "Analisi Ordinato Fornitori Mese "

        articolo(0) = "ARTICOLO1"


        VALORE = 0



        ' There is nothing to query without either a year or a start date.
        If Anno.Trim = "" And Vdata1.Text = "__/__/____" Then
            Exit Sub
        End If


        ' Both the empty mask and "00.00.00" count as no date. When a start date is set, its year
        ' replaces the passed year, so every series queries that same year.
        If Vdata1.Text <> "__/__/____" And Vdata1.Text <> "00.00.00" Then

            MeseOriginale = Month(Vdata1.Text)
            ' An empty end date runs to December.
            If Vdata2.Text <> "__/__/____" And Vdata2.Text <> "00.00.00" Then MeseFinale = Month(Vdata2.Text) Else MeseFinale = 12

            Anno = Year(Vdata1.Text)
        Else
            MeseOriginale = 1
            MeseFinale = 12
        End If


        ' The colour follows whichever year field matches Anno, using the same RGB values
        ' Compilasql gives the legend items; if several fields hold the same year, the last match
        ' wins.
        If Anno = VANNO.Text.Trim Then
            VALORECOLORE = Color.FromArgb(91, 156, 242)
        End If

        If Anno = VANNO2.Text.Trim Then
            VALORECOLORE = Color.FromArgb(252, 190, 91)
        End If

        If Anno = VANNO3.Text.Trim Then
            VALORECOLORE = Color.FromArgb(228, 90, 12)
        End If
        XTipo = TipoGrafico

        ' Prepares a fresh empty series of the requested type. LINE uses Chart2 and hides Chart1;
        ' the other two types use Chart1 in 3D and hide Chart2.
        Select Case XTipo
            Case "LINE"
                Chart2.Series.Add(Serie)
                Chart2.Series(Serie).IsVisibleInLegend = False
                Chart2.Series(Serie).Points.Clear()
                Chart2.Titles("Title1").Text = LABELTITOLO
                Chart2.Series(Serie).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                Chart2.Series(Serie).Color = VALORECOLORE
                Chart2.Visible = True
                Chart2.Series(Serie).IsValueShownAsLabel = True
                Chart2.ChartAreas("Default").AxisX.IsMarginVisible = True
                Chart2.Series(Serie).CustomProperties = "ShowMarkerLines = true"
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
                Chart1.Titles("Title1").Text = LABELTITOLO
                Chart1.ChartAreas("Default").Area3DStyle.IsRightAngleAxes = False
                Chart1.Series(Serie).Color = VALORECOLORE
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
                Chart1.ChartAreas("Default").AxisX.IsMarginVisible = True
                Chart1.Series(Serie).CustomProperties = "ShowMarkerLines = true"
                Chart1.Series(Serie).Color = VALORECOLORE
        End Select


        ' Zeroes all 13 slots (Vfa has the same length as Vor), so months outside the range plot
        ' as 0.
        Array.Clear(Vor, 0, Vfa.Length)

        ' Worked example: a start date on the 15th of March and an end date on the 10th of May
        ' give three queries, 15 to 31 March, 1 to 30 April and 1 to 10 May.
        For XIAV = MeseOriginale To MeseFinale

            mese = XIAV.ToString.PadLeft(2, "0")

            ' The first month starts on the day of Vdata1; every later month starts on day 01.
            If XIAV = MeseOriginale Then
                If Vdata1.Text <> "__/__/____" And Vdata1.Text <> "00.00.00" Then
                    XIAS = (DateAndTime.Day(Vdata1.Text))
                    GIORNO1 = XIAS.ToString.PadLeft(2, "0")
                Else
                    GIORNO1 = "01"
                End If
            Else
                GIORNO1 = "01"
            End If


            ' The last month ends on the day of Vdata2; other months end on their last day, which
            ' Date.DaysInMonth gives, including leap-year Februaries.
            If XIAV = MeseFinale Then
                If Vdata2.Text <> "__/__/____" And Vdata2.Text <> "00.00.00" Then
                    XIAS = (DateAndTime.Day(Vdata2.Text))
                    GIORNO2 = XIAS.ToString.PadLeft(2, "0")
                Else
                    GIORNO2 = Date.DaysInMonth(Anno, CInt(mese))
                End If

            Else
                GIORNO2 = Date.DaysInMonth(Anno, CInt(mese))
            End If

            ' The bounds are built as dd/mm/yyyy text and passed through DataConv before going
            ' into the SQL comparison.
            XGiorno1 = GIORNO1 & "/" & mese & "/" & Anno
            XGiorno2 = GIORNO2 & "/" & mese & "/" & Anno

            ' Grouping by year over a range inside one month yields at most one row, so the While
            ' loop below runs zero or one time per month.
            StringaSQL = "SELECT Year([TABELLA ORDINI].[data documento ordine]) as BDANNO, SUM([TABELLA ORDINI].[totale ordine]) as Qta1 "
            StringaSQL = StringaSQL & " FROM [TABELLA ORDINI] LEFT JOIN FORNITORI ON [TABELLA ORDINI].[cod fornitore] = FORNITORI.[cod fornitore] "
            StringaSQL = StringaSQL & " WHERE [TABELLA ORDINI].NumeroOrdine <> 0 "

            StringaSQL = StringaSQL & " AND [TABELLA ORDINI].[data documento ordine] >= " & DataConv(XGiorno1) & " "
            StringaSQL = StringaSQL & " AND [TABELLA ORDINI].[data documento ordine] <= " & DataConv(XGiorno2) & " "

            ' The supplier range applies only when the second code is filled; Compilasql copies
            ' the first code there when only the first is given. Val turns the text into a number,
            ' and the invariant culture keeps a dot as the decimal separator in the SQL.
            If VCodCli2.Text.Trim <> "" Then
                StringaSQL = StringaSQL & " and ([TABELLA ORDINI].[cod fornitore] >= " & Val(VCodCli1.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & " ) "
                StringaSQL = StringaSQL & " And ([TABELLA ORDINI].[cod fornitore] <= " & Val(VCodCli2.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & " ) "
            End If

            StringaSQL = StringaSQL & "Group by Year([TABELLA ORDINI].[data documento ordine])"
            ' Opens on the connection held in DBR. VDS is reused for every month and is closed
            ' before the next Open.
            VDS.Open(StringaSQL, DBR, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            Cursor.Current = Cursors.Arrow
            While VDS.EOF = False
                ' valore accumulates the year total across months, and Contatore counts the months
                ' that returned a row.
                valore = valore + VDS.Fields("Qta1").Value
                Vor(XIAV) = VDS.Fields("Qta1").Value
                VDS.MoveNext()
                Contatore = Contatore + 1
                ' The whole label row for the matching year is rewritten from Vor each time, so
                ' months not yet queried show 0.00 until their turn comes.
                If Anno = VANNO.Text.Trim Then
                    VOR1.Text = FormatNumber(Vor(1), 2, TriState.False, TriState.False, TriState.True)
                    VOR2.Text = FormatNumber(Vor(2), 2, TriState.False, TriState.False, TriState.True)
                    VOR3.Text = FormatNumber(Vor(3), 2, TriState.False, TriState.False, TriState.True)
                    VOR4.Text = FormatNumber(Vor(4), 2, TriState.False, TriState.False, TriState.True)
                    VOR5.Text = FormatNumber(Vor(5), 2, TriState.False, TriState.False, TriState.True)
                    VOR6.Text = FormatNumber(Vor(6), 2, TriState.False, TriState.False, TriState.True)
                    VOR7.Text = FormatNumber(Vor(7), 2, TriState.False, TriState.False, TriState.True)
                    VOR8.Text = FormatNumber(Vor(8), 2, TriState.False, TriState.False, TriState.True)
                    VOR9.Text = FormatNumber(Vor(9), 2, TriState.False, TriState.False, TriState.True)
                    VOR10.Text = FormatNumber(Vor(10), 2, TriState.False, TriState.False, TriState.True)
                    VOR11.Text = FormatNumber(Vor(11), 2, TriState.False, TriState.False, TriState.True)
                    VOR12.Text = FormatNumber(Vor(12), 2, TriState.False, TriState.False, TriState.True)
                End If

                If Anno = VANNO2.Text.Trim Then
                    VFA1.Text = FormatNumber(Vor(1), 2, TriState.False, TriState.False, TriState.True)
                    VFA2.Text = FormatNumber(Vor(2), 2, TriState.False, TriState.False, TriState.True)
                    VFA3.Text = FormatNumber(Vor(3), 2, TriState.False, TriState.False, TriState.True)
                    VFA4.Text = FormatNumber(Vor(4), 2, TriState.False, TriState.False, TriState.True)
                    VFA5.Text = FormatNumber(Vor(5), 2, TriState.False, TriState.False, TriState.True)
                    VFA6.Text = FormatNumber(Vor(6), 2, TriState.False, TriState.False, TriState.True)
                    VFA7.Text = FormatNumber(Vor(7), 2, TriState.False, TriState.False, TriState.True)
                    VFA8.Text = FormatNumber(Vor(8), 2, TriState.False, TriState.False, TriState.True)
                    VFA9.Text = FormatNumber(Vor(9), 2, TriState.False, TriState.False, TriState.True)
                    VFA10.Text = FormatNumber(Vor(10), 2, TriState.False, TriState.False, TriState.True)
                    VFA11.Text = FormatNumber(Vor(11), 2, TriState.False, TriState.False, TriState.True)
                    VFA12.Text = FormatNumber(Vor(12), 2, TriState.False, TriState.False, TriState.True)

                End If

                If Anno = VANNO3.Text.Trim Then
                    VDAF1.Text = FormatNumber(Vor(1), 2, TriState.False, TriState.False, TriState.True)
                    VDAF2.Text = FormatNumber(Vor(2), 2, TriState.False, TriState.False, TriState.True)
                    VDAF3.Text = FormatNumber(Vor(3), 2, TriState.False, TriState.False, TriState.True)
                    VDAF4.Text = FormatNumber(Vor(4), 2, TriState.False, TriState.False, TriState.True)
                    VDAF5.Text = FormatNumber(Vor(5), 2, TriState.False, TriState.False, TriState.True)
                    VDAF6.Text = FormatNumber(Vor(6), 2, TriState.False, TriState.False, TriState.True)
                    VDAF7.Text = FormatNumber(Vor(7), 2, TriState.False, TriState.False, TriState.True)
                    VDAF8.Text = FormatNumber(Vor(8), 2, TriState.False, TriState.False, TriState.True)
                    VDAF9.Text = FormatNumber(Vor(9), 2, TriState.False, TriState.False, TriState.True)
                    VDAF10.Text = FormatNumber(Vor(10), 2, TriState.False, TriState.False, TriState.True)
                    VDAF11.Text = FormatNumber(Vor(11), 2, TriState.False, TriState.False, TriState.True)
                    VDAF12.Text = FormatNumber(Vor(12), 2, TriState.False, TriState.False, TriState.True)
                End If
                ' Lets the form repaint between monthly queries, so the chart fills in month by
                ' month.
                Application.DoEvents()
                Select Case XTipo
                    ' Each chart type redraws all twelve points from Vor. BAR3D binds the month
                    ' names as X values through CaricaChartNET; the other two add bare Y values.
                    Case "BAR3D"
                        CaricaChartNET(NOMEMESE, Vor, articolo, Serie)
                    Case "LINE"
                        Chart2.Series(Serie).Points.Clear()
                        For I = 1 To 12 Step 1
                            Chart2.Series(Serie).Points.AddY((Vor(I)))
                        Next
                    Case "3DSPINE"
                        Chart1.Series(Serie).Points.Clear()
                        For I = 1 To 12 Step 1
                            Chart1.Series(Serie).Points.AddY((Vor(I)))
                        Next
                End Select


            End While
            VDS.Close()

        Next
        ' The year total goes into the total box of whichever year field matches.
        If Anno = VANNO.Text.Trim Then
            VORTOTALE.Text = FormatNumber(valore, 2, TriState.False, TriState.False, TriState.True)

        End If
        If Anno = VANNO2.Text.Trim Then
            VFATotale.Text = FormatNumber(valore, 2, TriState.False, TriState.False, TriState.True)


        End If
        If Anno = VANNO3.Text.Trim Then
            VDAFTotale.Text = FormatNumber(valore, 2, TriState.False, TriState.False, TriState.True)


        End If


        ' When no month returned a row, the search settings are not saved.
        If Contatore = 0 Then
            Exit Sub
        End If


        Dim SQLCampo(10) As String
        Dim SQLString(10) As String
        Dim StringaTabella() As String

        ' A settings array of 31 entries. Positions 1 to 8 are filled with the three years, the
        ' supplier range and the chart type, and positions 2 and 3 are set empty.
        StringaTabella = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " "}
        StringaTabella(1) = VANNO.Text.Trim
        StringaTabella(2) = ""
        StringaTabella(3) = ""
        StringaTabella(4) = VCodCli1.Text
        StringaTabella(5) = VCodCli2.Text
        StringaTabella(6) = TipoGrafico
        StringaTabella(7) = VANNO2.Text.Trim
        StringaTabella(8) = VANNO3.Text.Trim


        ' The key fields and their SQL literals sit in parallel arrays: text values are wrapped in
        ' quotes, while the progressive number is not.
        SQLCampo(0) = "FUSER"
        SQLString(0) = "'" & User & "'"
        SQLCampo(1) = "FAPPLICAZ"
        SQLString(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        SQLCampo(2) = "FPROGR"
        SQLString(2) = Progressivo


        ' Saves the settings into CFGPANEL0F for this user, application and Progressivo.
        SQLAggiornaStringasql("CFGPANEL0F", SQLCampo, SQLString, 2, StringaTabella, User, VTIPOAPPLICAZIONE.Text, Progressivo)
    End Sub

    ''' <summary>
    ''' Shifts the 1-based month array into a 0-based one so that each name in Legend lines up with
    ''' its value: valori(1) goes to Valori2(0) beside Legend(0).
    ''' </summary>
    Public Sub CaricaChartNET(ByVal Legend() As String, ByVal valori() As Double, ByVal Articolo() As String, ByVal Serie As String)
        Dim Valori2(11) As Double
        Dim IAS As Integer


        For IAS = 1 To 12 Step 1
            Valori2(IAS - 1) = valori(IAS)
        Next

        ' DataBindXY replaces the series points with the 12 name/value pairs.
        Chart1.Series(Serie).Points.DataBindXY(Legend, [Valori2])

    End Sub
    ''' <summary>
    ''' Writes the window's position, size and transparency flag to CFGPANEL0F. A Progressivo of 0
    ''' means nothing is written.
    ''' </summary>
    Public Sub SalvaStato()
        Dim SQLCampo(10) As String
        Dim SQLString(10) As String

        If Progressivo = 0 Then
            Exit Sub
        End If


        Dim Percorso As String
        ' Percorso records the transparency as "T" or "V".
        If Trasparente = True Then
            Percorso = "T"
        End If
        If Trasparente = False Then
            Percorso = "V"
        End If
        SQLCampo(0) = "FUSER"
        SQLString(0) = "'" & User & "'"
        SQLCampo(1) = "FAPPLICAZ"
        SQLString(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        SQLCampo(2) = "FPROGR"
        SQLString(2) = Progressivo


        SQLScrivi("CFGPANEL0F", SQLCampo, SQLString, 2, User, VTIPOAPPLICAZIONE.Text _
                  , Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, Percorso, Progressivo)

    End Sub
    ''' <summary>
    ''' Entry point for the chart buttons; a blank type means BAR3D. It restores the size saved when
    ''' the search box opened and clears both charts. It then loads the third, second and first year
    ''' in that order, so Series1 is added last. Finally it builds one legend with a coloured item
    ''' per filled year and attaches it to the chart that this type shows.
    ''' </summary>
    Public Sub Compilasql(ByVal TipoGrafico As String)


        If TipoGrafico.Trim = "" Then
            TipoGrafico = "BAR3D"
        End If


        ' SalvaWidth and SalvaHeight come from ApriSelezioneDocumenti or from the VSalvaWidth and
        ' VSalvaHeight properties.
        Me.Size = New System.Drawing.Size(SalvaWidth, SalvaHeight)
        BoxRicerca.Visible = False

        If VANNO.Text.Trim.Trim = "" And Vdata1.Text = "__/__/____" Then
            Exit Sub
        End If
        ' A single supplier code becomes the range from that supplier to itself.
        If VCodCli1.Text.Trim <> "" And VCodCli2.Text.Trim = "" Then VCodCli2.Text = VCodCli1.Text


        ' Cleared before loading because CaricaIstogramma adds its series under fixed names.
        Chart1.Series.Clear()
        Chart2.Series.Clear()
        Chart1.Legends.Clear()
        Chart2.Legends.Clear()

        If VANNO3.Text.Trim.Trim <> "" Then
            CaricaIstogramma(TipoGrafico, VANNO3.Text.Trim, "Series3")
        End If

        If VANNO2.Text.Trim.Trim <> "" Then
            CaricaIstogramma(TipoGrafico, VANNO2.Text.Trim, "Series2")
        End If
        ' The first year is always loaded; CaricaIstogramma itself returns when both this year and
        ' the start date are empty.
        CaricaIstogramma(TipoGrafico, VANNO.Text.Trim, "Series1")


        Dim legenda1 As New DataVisualization.Charting.LegendItem
        Dim legenda2 As New DataVisualization.Charting.LegendItem
        Dim legenda3 As New DataVisualization.Charting.LegendItem
        Dim legend As New System.Windows.Forms.DataVisualization.Charting.Legend


        ' Each filled year widens the label area: 160 for one row, 265 for two, 367 for three, and
        ' the last filled field decides.
        If VANNO.Text.Trim <> "" Then

            LabelAnno1.Text = VANNO.Text.Trim
            SplitContainer1.SplitterDistance = 160
            legenda1.Color = Color.FromArgb(91, 156, 242)
            legenda1.Name = VANNO.Text.Trim
            legend.CustomItems.Add(legenda1)
        End If
        If VANNO2.Text.Trim <> "" Then

            LabelAnno2.Text = VANNO2.Text.Trim
            SplitContainer1.SplitterDistance = 265
            legenda2.Color = Color.FromArgb(252, 190, 91)
            legenda2.Name = VANNO2.Text.Trim
            legend.CustomItems.Add(legenda2)

        End If
        If VANNO3.Text.Trim <> "" Then

            LabelAnno3.Text = VANNO3.Text.Trim
            SplitContainer1.SplitterDistance = 367
            legenda3.Color = Color.FromArgb(228, 90, 12)
            legenda3.Name = VANNO3.Text.Trim
            legend.CustomItems.Add(legenda3)

        End If


        legend.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        legend.BackColor = System.Drawing.Color.Transparent
        legend.IsTextAutoFit = False
        legend.Position.Auto = True
        legend.BorderColor = Color.Black
        legend.BorderWidth = 1
        legend.BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
        legend.ShadowOffset = 1
        ' LINE puts the legend on Chart2, and the other listed types put it on Chart1; an unlisted
        ' type gets no legend.
        Select Case TipoGrafico
            Case "BAR3D"
                Chart1.Legends.Add(legend)
            Case "LINE"
                Chart2.Legends.Add(legend)
            Case "3DSPINE"
                Chart1.Legends.Add(legend)
            Case "PIE"
                Chart1.Legends.Add(legend)

        End Select

    End Sub

    ''' <summary>
    ''' Toggles the search panel. When opening, it saves the current size before growing the form to
    ''' 727 by 411, so that Compilasql can put the size back.
    ''' </summary>
    Public Sub ApriSelezioneDocumenti()
        If BoxRicerca.Visible = True Then
            BoxRicerca.Visible = False
            BnuovaRicerca.Visible = False
        Else
            SalvaWidth = Me.Width
            SalvaHeight = Me.Height
            Me.Size = New System.Drawing.Size(727, 411)
            Me.Refresh()
            BoxRicerca.Visible = True
            BnuovaRicerca.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the three year lists from three years before the current year up to the current year,
    ''' but never stops before 2020.
    ''' </summary>
    Private Sub FormOrdiniVendite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim IAS As Integer
        For IAS = Year(Today) - 3 To Math.Max(2020, Year(Today)) Step 1
            VANNO.Items.Add(IAS)
            VANNO2.Items.Add(IAS)
            VANNO3.Items.Add(IAS)
        Next
        Chart1.Titles("Title1").Text = "Analisi Ordinato Fornitori Mese "
        BapriChiudi.ToolTipText = "Minimizza finestra"
        Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        BotCerca.ToolTipText = "Parametri di Ricerca Dati"
        BotStampa.ToolTipText = "Stampa l' Istogramma"
    End Sub


    ''' <summary>
    ''' Collapses the form to a 62-pixel strip at half opacity, or reopens it at height 411 fully
    ''' opaque. apri holds which state the form is in, and each switch is saved through SalvaStato.
    ''' </summary>
    Private Sub BapriChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BapriChiudi.Click
        If apri = True Then
            Me.Size = New System.Drawing.Size(Me.Width, 62)
            apri = False
            BapriChiudi.Image = My.Resources.down
            Me.Opacity = 0.5
            Trasparente = True
            SalvaStato()
            BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"
        Else
            Me.Size = New System.Drawing.Size(Me.Width, 411)
            apri = True
            BapriChiudi.Image = My.Resources.up
            Trasparente = False
            Me.Opacity = 1
            SalvaStato()
            BapriChiudi.ToolTipText = "Minimizza finestra"
        End If
    End Sub

    ''' <summary>
    ''' Toggles half opacity and saves the new Trasparente value through SalvaStato.
    ''' </summary>
    Private Sub Btrasparente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btrasparente.Click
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

  
    ''' <summary>
    ''' Resets the splitter to match the number of filled year fields, then saves the new size.
    ''' </summary>
    Private Sub FORM_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

        SplitContainer1.SplitterDistance = 160
        If VANNO.Text.Trim <> "" Then
            SplitContainer1.SplitterDistance = 160
        End If
        If VANNO2.Text.Trim <> "" Then
            SplitContainer1.SplitterDistance = 265
        End If
        If VANNO3.Text.Trim <> "" Then
            SplitContainer1.SplitterDistance = 367
        End If

        SalvaStato()

    End Sub


    ''' <summary>
    ''' When the form closes, deletes this panel's CFGPANEL0F row, identified by user, application
    ''' and Progressivo.
    ''' </summary>
    Private Sub FORM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim SQLCampo(10) As String
        Dim SQLString(10) As String
        Dim StringaStato As String


        StringaStato = "C"
        SQLCampo(0) = "FUSER"
        SQLString(0) = "'" & User & "'"
        SQLCampo(1) = "FAPPLICAZ"
        SQLString(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        SQLCampo(2) = "FPROGR"
        SQLString(2) = Progressivo


        SQLCancella("CFGPANEL0F", SQLCampo, SQLString, 2)

    End Sub
 
    Private Sub BotCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCerca.Click

        ApriSelezioneDocumenti()
    End Sub


    ''' <summary>
    ''' Opens the supplier search dialog, filtered to business names that start with the text in
    ''' VCodCli1; the chosen values come back into VCodCli1 through fRicerca_RiceveParametri.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim MySql As String


        MySql = "SELECT FORNITORI.[cod fornitore], FORNITORI.[rag sociale fornitore], FORNITORI.[indirizzo fornitore], FORNITORI.cap, FORNITORI.città "
        MySql = MySql & " From FORNITORI "
        If Trim(VCodCli1.Text.Trim) <> "" Then
            ' The typed text goes into the LIKE pattern as it stands, and % matches any ending.
            MySql = MySql & " Where (FORNITORI.[rag sociale fornitore] Like '" & Trim(VCodCli1.Text) & "%' ) "
        End If
        MySql = MySql & " Order by FORNITORI.[rag sociale fornitore]"

        'TEXTBOX DEL CAMPO DI DESTINAZIONE
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = MySql
        MyRicerca.VnomeCampo = VCodCli1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Fornitore,S,Ragione Sociale,S,indirizzo,S,CAP ,S,Località ,S, ,A, ,S,100,400,400,100,200,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' The same search as Button3, but for the end of the supplier range, filling VCodCli2.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim MySql As String


        MySql = "SELECT FORNITORI.[cod fornitore], FORNITORI.[rag sociale fornitore], FORNITORI.[indirizzo fornitore], FORNITORI.cap, FORNITORI.città "
        MySql = MySql & " From FORNITORI "
        If Trim(VCodCli2.Text.Trim) <> "" Then
            MySql = MySql & " Where (FORNITORI.[rag sociale fornitore] Like '" & Trim(VCodCli2.Text) & "%' ) "
        End If
        MySql = MySql & " Order by FORNITORI.[rag sociale fornitore]"

        'TEXTBOX DEL CAMPO DI DESTINAZIONE
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = MySql
        MyRicerca.VnomeCampo = VCodCli2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Fornitore,S,Ragione Sociale,S,indirizzo,S,CAP ,S,Località ,S, ,A, ,S,100,400,400,100,200,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Every move is saved, so the position is also stored during a drag.
    ''' </summary>
    Private Sub FormOrdiniVendite_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        SalvaStato()
    End Sub

 

    ''' <summary>
    ''' The chart type buttons each recompute all series from the current inputs.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Compilasql("BAR3D")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Compilasql("LINE")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Compilasql("3DSPINE")

    End Sub

    ''' <summary>
    ''' Prints whichever chart is visible, in landscape, choosing the printer's High resolution if
    ''' it lists one; Print(True) shows the print dialog first.
    ''' </summary>
    Private Sub BotStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotStampa.Click

        If Chart1.Visible = True Then
            Dim xres As Printing.PrinterResolution
            Chart1.Printing.PrintDocument.DefaultPageSettings.Landscape = True
            For Each xres In Chart1.Printing.PrintDocument.PrinterSettings.PrinterResolutions
                If xres.Kind.ToString = "High" Then
                    Chart1.Printing.PrintDocument.DefaultPageSettings.PrinterResolution = xres
                End If
            Next
            Chart1.Printing.Print(True)
        End If

        If Chart2.Visible = True Then
            Dim xres As Printing.PrinterResolution
            Chart2.Printing.PrintDocument.DefaultPageSettings.Landscape = True
            For Each xres In Chart2.Printing.PrintDocument.PrinterSettings.PrinterResolutions
                If xres.Kind.ToString = "High" Then
                    Chart2.Printing.PrintDocument.DefaultPageSettings.PrinterResolution = xres
                End If
            Next
            Chart2.Printing.Print(True)
        End If


    End Sub

    ' oggetti passati per parametro:

    Public Property VConnection As ADODB.Connection
        Get
            ' Shares DBR, the connection used by every query here and by the search dialog.
            Return DBR
        End Get

        Set(ByVal value As ADODB.Connection)
            DBR = value
        End Set
    End Property


    Public Property VConnection2 As ADODB.Connection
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
    ''' Exposed as String but stored in the Integer Progressivo, so the value must convert to a
    ''' whole number.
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
    ''' String wrappers over the saved size that Compilasql restores.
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
    ''' Drag state for rotating Chart1. Point.Empty means no button is held, and the two angles are
    ''' the 3D view at the moment of pressing.
    ''' </summary>
    Private mouseDownPoint As Point = Point.Empty
    Private origRotation As Int32 = 0
    Private origInclination As Int32 = 0

    ''' <summary>
    ''' Turns the horizontal drag distance into rotation and the vertical one into inclination, one
    ''' degree per pixel, wrapping at the ends of each range. Example: a rotation of 170 dragged 15
    ''' pixels left counts up to 180, wraps to -180 and ends at -175.
    ''' </summary>
    Private Sub Chart1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseMove
        If mouseDownPoint.IsEmpty Then Return  ' Nothing to do
        Dim adder As Int32 = 0    ' Will step in or out 1 per iteration
        Dim dx As Int32 = mouseDownPoint.X - e.X
        Dim rotation As Int32 = origRotation
        ' Stepping one degree at a time lets the value wrap from 180 to -180, or from -180 to 180,
        ' instead of leaving the range Area3DStyle accepts.
        While adder <> dx
            If dx > 0 Then
                If rotation >= 180 Then rotation = -180
                rotation += 1
            Else
                If rotation <= -180 Then rotation = 180
                rotation -= 1
            End If
            adder += If(dx > 0, 1, -1)
        End While
        Chart1.ChartAreas(0).Area3DStyle.Rotation = rotation

        ' Dragging down raises the inclination, which wraps between 90 and -90 in the same way.
        Dim dy As Int32 = e.Y - mouseDownPoint.Y
        Dim inclination As Int32 = origInclination
        adder = 0
        While adder <> dy
            If dy > 0 Then
                If inclination >= 90 Then inclination = -90
                inclination += 1
            Else
                If inclination <= -90 Then inclination = 90
                inclination -= 1
            End If
            adder += If(dy > 0, 1, -1)
        End While
        Chart1.ChartAreas(0).Area3DStyle.Inclination = inclination
        ' Invalidate followed by Update forces an immediate repaint during the drag.
        Chart1.Invalidate()
        Chart1.Update()
    End Sub

    ''' <summary>
    ''' Attached in the constructor with AddHandler rather than Handles. It remembers where the drag
    ''' started and the angles that the drag offsets are added to.
    ''' </summary>
    Private Sub Chart1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mouseDownPoint = New Point(e.X, e.Y)
        origRotation = Chart1.ChartAreas(0).Area3DStyle.Rotation
        origInclination = Chart1.ChartAreas(0).Area3DStyle.Inclination
    End Sub

    ''' <summary>
    ''' Clearing the start point stops MouseMove from rotating any further.
    ''' </summary>
    Private Sub Chart1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseUp
        Chart1.Cursor = Cursors.Hand
        mouseDownPoint = Point.Empty
    End Sub

    Private Sub BnuovaRicerca_Click(sender As System.Object, e As System.EventArgs) Handles BnuovaRicerca.Click
        ' sbianca tutte le ricerche:
        NuovaRicerca()
    End Sub
    ''' <summary>
    ''' Blanks the years, dates and supplier codes so that a new search starts empty.
    ''' </summary>
    Public Sub NuovaRicerca()
        VANNO.Text = ""
        VANNO2.Text = ""
        VANNO3.Text = ""
        Vdata1.Text = ""
        Vdata2.Text = ""
        VCodCli1.Text = ""
        VCodCli2.Text = ""
    End Sub
End Class
