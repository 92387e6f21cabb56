''' <summary>
''' Shows, for one year and an optional customer code range, the monthly invoiced amounts, the
''' collected amounts and what is still to collect from SCADENZE0F, both in text boxes and in a
''' three-series chart. CaricaIstogramma runs two sets of twelve monthly SUM queries over the DBR
''' connection, derives the outstanding amounts, fills the boxes, hands the three arrays to
''' caricaChart2 and stores the search parameters in CFGPANEL0F. SalvaStato writes the window's
''' position, size and opacity to CFGPANEL0F whenever they change, keyed by user, application type
''' and Progressivo, and the row is deleted when the form closes. ApriSelezioneDocumenti opens a
''' search box, shrinks the window and remembers its previous size, which Compilasql restores before
''' reloading. The customer code fields are filled from a lookup dialog whose CambiaProperty event
''' writes back into the text box it was given.
''' </summary>
Public Class FormVendutoDaIncassare
    Public XStringaSql As String
    Private blnMoving As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    Private blnClick As Boolean = False
    Private XMouseDownX As Integer
    Private XMouseDownY As Integer
    Private Xresize As Boolean = False
    ''' <summary>
    ''' Third key part (FPROGR) of this panel's CFGPANEL0F row, next to user and application type;
    ''' it is written unquoted, so it goes into the SQL as a number.
    ''' </summary>
    Public Progressivo As Integer
    ''' <summary>
    ''' True while the window is at half opacity; SalvaStato stores it as T, otherwise as V.
    ''' </summary>
    Public Trasparente As Boolean
    ''' <summary>
    ''' Window size saved just before the search box shrinks the form; Compilasql and closing the
    ''' search box restore it.
    ''' </summary>
    Private SalvaWidth As Integer
    Private SalvaHeight As Integer
    ''' <summary>
    ''' Receives up to three values from the lookup dialog and writes each one into the control
    ''' passed with it; a blank value leaves its control unchanged, so a partial result cannot wipe
    ''' text that is already there.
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
    ''' Unlike the customer lookup, the article lookup writes its value even when it is blank.
    ''' </summary>
    Private Sub fRicercaArticoli_RiceveParametri(ByVal sender As Object, ByVal e As MyRicercaArticoli.PassaParametri) Handles MyRicercaArticoli.CambiaProperty
        e.ValoreNomeCampo.Text = e.ValoreStringa
    End Sub
    ''' <summary>
    ''' Both query passes filter on BDDATAFATTURA, so collected amounts (IMPORTOPAGATO) are counted
    ''' in the month of their invoice, the same month as the invoiced amount (BIMPORTOSCADENZA) they
    ''' are compared with.
    ''' </summary>
    Public Sub CaricaIstogramma()

        Dim datagen As String
        Dim datafeb As String
        Dim datamar As String
        Dim dataapr As String
        Dim datamag As String
        Dim datagiu As String
        Dim datalug As String
        Dim dataago As String
        Dim dataset As String
        Dim dataott As String
        Dim datanov As String
        Dim datadic As String
        Dim datafine As String
        Dim datainiziomese As String
        Dim datafinemese As String
        ' Declared with 12, each of these arrays holds 13 slots; slot 0 stays zero and months use
        ' slots 1 to 12, which the chart methods read.
        Dim VvaloriFatturato(12) As Double
        Dim VValoriIncassato(12) As Double
        Dim VValoriDaIncassare(12) As Double
        Dim xFatturato As Double
        Dim xIncassato As Double
        Dim DaIncassare As Double
        Dim ElementoMese As String
        Dim xConnectionVenduto As ADODB.Recordset
        Dim XSQLSTR As String
        Dim RSVenduto As ADODB.Recordset
        Dim ElencoMesi(12) As String
        Dim ico As Integer
        Dim Mese As String()
        Dim MeseDescrizione As String

        Dim GIORNIMESEDESC() As String = New String(11) {"Gen", "Feb", "Mar", "Apr", "Mag", "Giu", "Lug", "Ago", "Set", "Ott", "Nov", "Dic"}

        Mese = GIORNIMESEDESC

        ' A single Recordset is reused for every query, so it is closed at the end of each month
        ' before the next Open.
        xConnectionVenduto = New ADODB.Recordset

        ElencoMesi(0) = "ARTICOLO1"


        xFatturato = 0

        ' An empty year defaults to the current one; VANNO must hold a number, because DaysInMonth
        ' converts it to an integer and throws otherwise.
        If VANNO.Text.Trim.Trim = "" Then
            VANNO.Text = Year(Today)
        End If
        ' A single customer code becomes the range from that customer to itself.
        If VCodCli1.Text.Trim <> "" And VCodCli2.Text.Trim = "" Then VCodCli2.Text = VCodCli1.Text

        For ico = 1 To 12

            Dim chiaveMeseAnno As String

            ElementoMese = ico.ToString.PadLeft(2, "0")

            ' The dates are built day/month/year. For ico = 3 the range starts at 01/03 and ends
            ' at the last day of March in the VANNO year.
            datainiziomese = "01" + "/" + ElementoMese + "/" + VANNO.Text.Trim

            ' DaysInMonth gives the last day, so for ico = 2 the range ends on day 28 or 29
            ' depending on the year.
            datafinemese = Date.DaysInMonth(VANNO.Text, ElementoMese) & "/" & ElementoMese & "/" & VANNO.Text.Trim

            VvaloriFatturato(ico) = 0

            XSQLSTR = "SELECT BCLIFOR,SUM(SCADENZE0F.BIMPORTOSCADENZA) as Qta1 "
            XSQLSTR = XSQLSTR + "FROM SCADENZE0F "
            ' Both bounds are inclusive, and each goes through DataConv before being concatenated
            ' into the SQL.
            XSQLSTR = XSQLSTR + "WHERE  BDDATAFATTURA >= " + DataConv(datainiziomese) + " "
            XSQLSTR = XSQLSTR + "AND BDDATAFATTURA <= " + DataConv(datafinemese) + " "
            ' Only rows with BCLIFOR = 'C' count; grouping on that same column yields at most one
            ' row, so the loop below runs once or not at all.
            XSQLSTR = XSQLSTR + "And BCLIFOR = 'C' "
            If VCodCli2.Text.Trim <> "" Then
                ' Val turns the codes into numbers before concatenation, so '00123' becomes 123
                ' and text that does not start with digits becomes 0; an empty first field with a
                ' filled second one gives the range from 0 to the second code.
                XSQLSTR = XSQLSTR + "and (SCADENZE0F.BCODICECLIENTE >= " + CStr(Val(VCodCli1.Text)) + " ) And (SCADENZE0F.BCODICECLIENTE <= " + CStr(Val(VCodCli2.Text)) + " ) "
            End If
            XSQLSTR = XSQLSTR + "Group by SCADENZE0F.BCLIFOR"

            xConnectionVenduto.Open(XSQLSTR, DBR, 1, 3)

            Cursor.Current = Cursors.Arrow

            ' When no invoice falls in the month, no row comes back and the month keeps the zero
            ' set above.
            Do Until xConnectionVenduto.EOF

                ' The yearly total is accumulated here from the same rows, so it equals the sum of
                ' the twelve monthly values.
                xFatturato = xFatturato + xConnectionVenduto.Fields("Qta1").Value
                VvaloriFatturato(ico) = CDbl(xConnectionVenduto.Fields("Qta1").Value)

                xConnectionVenduto.MoveNext()

            Loop

            xConnectionVenduto.Close()

        Next ico

        ' FormatNumber with 2 decimals, no leading zero, a minus sign instead of parentheses and
        ' digit grouping: 1234.5 shows as 1,234.50 and 0.5 as .50, with separators following the
        ' current culture.
        VFattuartoTOTALE.Text = FormatNumber(xFatturato, 2, False, False, True)

        VFattuarto1.Text = FormatNumber(VvaloriFatturato(1), 2, False, False, True)
        VFattuarto2.Text = FormatNumber(VvaloriFatturato(2), 2, False, False, True)
        VFattuarto3.Text = FormatNumber(VvaloriFatturato(3), 2, False, False, True)
        VFattuarto4.Text = FormatNumber(VvaloriFatturato(4), 2, False, False, True)
        VFattuarto5.Text = FormatNumber(VvaloriFatturato(5), 2, False, False, True)
        VFattuarto6.Text = FormatNumber(VvaloriFatturato(6), 2, False, False, True)
        VFattuarto7.Text = FormatNumber(VvaloriFatturato(7), 2, False, False, True)
        VFattuarto8.Text = FormatNumber(VvaloriFatturato(8), 2, False, False, True)
        VFattuarto9.Text = FormatNumber(VvaloriFatturato(9), 2, False, False, True)
        VFattuarto10.Text = FormatNumber(VvaloriFatturato(10), 2, False, False, True)
        VFattuarto11.Text = FormatNumber(VvaloriFatturato(11), 2, False, False, True)
        VFattuarto12.Text = FormatNumber(VvaloriFatturato(12), 2, False, False, True)

        ' ************************ INCASSATO

        Array.Clear(VValoriIncassato, 0, VValoriIncassato.Length)
        For ico = 1 To 12

            Dim chiaveMeseAnno As String

            ElementoMese = ico.ToString.PadLeft(2, "0")

            datainiziomese = "01" + "/" + ElementoMese + "/" + VANNO.Text.Trim

            datafinemese = Date.DaysInMonth(VANNO.Text, ElementoMese) & "/" & ElementoMese & "/" & VANNO.Text.Trim

            VValoriIncassato(ico) = 0

            XSQLSTR = "SELECT BCLIFOR,SUM(SCADENZE0F.IMPORTOPAGATO) as Qta1 "
            XSQLSTR = XSQLSTR + "FROM SCADENZE0F "
            XSQLSTR = XSQLSTR + "WHERE  BDDATAFATTURA >= " + DataConv(datainiziomese) + " "
            XSQLSTR = XSQLSTR + "AND BDDATAFATTURA <= " + DataConv(datafinemese) + " "
            XSQLSTR = XSQLSTR + "And BCLIFOR = 'C' "
            If VCodCli2.Text.Trim <> "" Then
                XSQLSTR = XSQLSTR + "and (SCADENZE0F.BCODICECLIENTE >= " + CStr(Val(VCodCli1.Text)) + " ) And (SCADENZE0F.BCODICECLIENTE <= " + CStr(Val(VCodCli2.Text)) + " ) "
            End If
            XSQLSTR = XSQLSTR + "Group by SCADENZE0F.BCLIFOR"

            xConnectionVenduto.Open(XSQLSTR, DBR, 1, 3)

            Cursor.Current = Cursors.Arrow

            Do Until xConnectionVenduto.EOF

                ' xIncassato has no explicit start value, but as a local it begins at 0 on each
                ' call and grows the same way as xFatturato.
                xIncassato = xIncassato + xConnectionVenduto.Fields("Qta1").Value
                VValoriIncassato(ico) = CDbl(xConnectionVenduto.Fields("Qta1").Value)
                xConnectionVenduto.MoveNext()

            Loop

            xConnectionVenduto.Close()

        Next ico
        VIncassatoTotale.Text = FormatNumber(xIncassato, 2, False, False, True)

        Vincassato1.Text = FormatNumber(VValoriIncassato(1), 2, False, False, True)
        Vincassato2.Text = FormatNumber(VValoriIncassato(2), 2, False, False, True)
        Vincassato3.Text = FormatNumber(VValoriIncassato(3), 2, False, False, True)
        Vincassato4.Text = FormatNumber(VValoriIncassato(4), 2, False, False, True)
        Vincassato5.Text = FormatNumber(VValoriIncassato(5), 2, False, False, True)
        Vincassato6.Text = FormatNumber(VValoriIncassato(6), 2, False, False, True)
        Vincassato7.Text = FormatNumber(VValoriIncassato(7), 2, False, False, True)
        Vincassato8.Text = FormatNumber(VValoriIncassato(8), 2, False, False, True)
        Vincassato9.Text = FormatNumber(VValoriIncassato(9), 2, False, False, True)
        Vincassato10.Text = FormatNumber(VValoriIncassato(10), 2, False, False, True)
        Vincassato11.Text = FormatNumber(VValoriIncassato(11), 2, False, False, True)
        Vincassato12.Text = FormatNumber(VValoriIncassato(12), 2, False, False, True)

        ' A month shows as outstanding only what exceeds the collected amount: invoiced 1000 and
        ' collected 400 give 600, while invoiced 1000 and collected 1200 give 0.
        For a = 1 To 12
            If VvaloriFatturato(a) > VValoriIncassato(a) Then
                VValoriDaIncassare(a) = VvaloriFatturato(a) - VValoriIncassato(a)
            Else
                VValoriDaIncassare(a) = 0
            End If

        Next

        VDAIncassare1.Text = FormatNumber(VValoriDaIncassare(1), 2, False, False, True)
        VDAIncassare2.Text = FormatNumber(VValoriDaIncassare(2), 2, False, False, True)
        VDAIncassare3.Text = FormatNumber(VValoriDaIncassare(3), 2, False, False, True)
        VDAIncassare4.Text = FormatNumber(VValoriDaIncassare(4), 2, False, False, True)
        VDAIncassare5.Text = FormatNumber(VValoriDaIncassare(5), 2, False, False, True)
        VDAIncassare6.Text = FormatNumber(VValoriDaIncassare(6), 2, False, False, True)
        VDAIncassare7.Text = FormatNumber(VValoriDaIncassare(7), 2, False, False, True)
        VDAIncassare8.Text = FormatNumber(VValoriDaIncassare(8), 2, False, False, True)
        VDAIncassare9.Text = FormatNumber(VValoriDaIncassare(9), 2, False, False, True)
        VDAIncassare10.Text = FormatNumber(VValoriDaIncassare(10), 2, False, False, True)
        VDAIncassare11.Text = FormatNumber(VValoriDaIncassare(11), 2, False, False, True)
        VDAIncassare12.Text = FormatNumber(VValoriDaIncassare(12), 2, False, False, True)

        ' The total is the plain difference of the yearly sums and is not floored at zero, so with
        ' the two months above it is 2000 - 1600 = 400, while the monthly boxes add up to 600.
        DaIncassare = xFatturato - xIncassato

        VDAFTotale.Text = FormatNumber(DaIncassare, 2, False, False, True)
        ' The month labels, the three arrays and the year go to the chart; RefreshChart then
        ' redraws it, since caricaChart2 turns AutoRefresh off.
        caricaChart2(Mese, VvaloriFatturato, VValoriIncassato, VValoriDaIncassare, VANNO.Text.Trim)
        Super2d3dGraph1.RefreshChart()

        Dim XCAMPIRIC(10) As String
        Dim XVALRIC(10) As String
        ' Thirty-one slots preset to a space; slot 1 carries the year, slots 4 and 5 the customer
        ' range, and slots 2 and 3 are emptied.
        Dim CODREL() As String = New String(30) {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " "}
        Dim TAREC As String
        Dim Codi As String

        CODREL(1) = VANNO.Text.Trim
        CODREL(2) = ""
        CODREL(3) = ""
        CODREL(4) = VCodCli1.Text
        CODREL(5) = VCodCli2.Text

        ' Indices 0 to 2 name the key columns of the CFGPANEL0F row; the string values carry their
        ' own single quotes, while Progressivo goes in bare.
        XCAMPIRIC(0) = "FUSER"
        XVALRIC(0) = "'" + User + "'"

        XCAMPIRIC(1) = "FAPPLICAZ"
        XVALRIC(1) = "'" + VTIPOAPPLICAZIONE.Text + "'"

        XCAMPIRIC(2) = "FPROGR"
        XVALRIC(2) = Progressivo

        ' Stores the parameters just used under this user, application type and Progressivo.
        SQLAggiornaStringasql("CFGPANEL0F", XCAMPIRIC, XVALRIC, 2, CODREL, User, VTIPOAPPLICAZIONE.Text, Progressivo)

    End Sub
    ''' <summary>
    ''' Copies months 1 to 12 of each array into one ArrayList per series, in the order invoiced,
    ''' collected, outstanding, which matches SeriesLegend and SeriesColor, then sets the chart's
    ''' appearance.
    ''' </summary>
    Public Sub caricaChart2(ByVal Legend() As String, ByVal valoriFatturato() As Double, ByVal valoriIncassato() As Double, ByVal valoriDaIncassare() As Double, ByVal Anno As String)

        ' Values 
        '
        Dim Series(2) As ArrayList

        Series(0) = New ArrayList()
        Series(0).Add(valoriFatturato(1))
        Series(0).Add(valoriFatturato(2))
        Series(0).Add(valoriFatturato(3))
        Series(0).Add(valoriFatturato(4))
        Series(0).Add(valoriFatturato(5))
        Series(0).Add(valoriFatturato(6))
        Series(0).Add(valoriFatturato(7))
        Series(0).Add(valoriFatturato(8))
        Series(0).Add(valoriFatturato(9))
        Series(0).Add(valoriFatturato(10))
        Series(0).Add(valoriFatturato(11))
        Series(0).Add(valoriFatturato(12))

        Series(1) = New ArrayList()
        Series(1).Add(valoriIncassato(1))
        Series(1).Add(valoriIncassato(2))
        Series(1).Add(valoriIncassato(3))
        Series(1).Add(valoriIncassato(4))
        Series(1).Add(valoriIncassato(5))
        Series(1).Add(valoriIncassato(6))
        Series(1).Add(valoriIncassato(7))
        Series(1).Add(valoriIncassato(8))
        Series(1).Add(valoriIncassato(9))
        Series(1).Add(valoriIncassato(10))
        Series(1).Add(valoriIncassato(11))
        Series(1).Add(valoriIncassato(12))

        Series(2) = New ArrayList()
        Series(2).Add(valoriDaIncassare(1))
        Series(2).Add(valoriDaIncassare(2))
        Series(2).Add(valoriDaIncassare(3))
        Series(2).Add(valoriDaIncassare(4))
        Series(2).Add(valoriDaIncassare(5))
        Series(2).Add(valoriDaIncassare(6))
        Series(2).Add(valoriDaIncassare(7))
        Series(2).Add(valoriDaIncassare(8))
        Series(2).Add(valoriDaIncassare(9))
        Series(2).Add(valoriDaIncassare(10))
        Series(2).Add(valoriDaIncassare(11))
        Series(2).Add(valoriDaIncassare(12))

        ' Initialize Chart
        '
        With Super2d3dGraph1
            ' With AutoRefresh off, the property assignments below do not redraw one by one; the
            ' chart is drawn by the Refresh at the end.
            .AutoRefresh = False
            .ItemsLegend = New String() {"Gen", "Feb", "MAr", "Apr", "Mag", "Giu", "Lug", "Ago", "Set", "Ott", "Nov", "Dic"}
            .LicenseeIdentifier = "YOUR_LICENSEE_ID"
            ' The title carries the year passed in, so it always matches the VANNO value that was
            ' queried.
            .Title = "Analisi Fatturato /  Incassato " & Anno
            .Series = Series
            .Style = CType(112, Super2d3dGraphLibrary.STYLE2D3D)
            .BackStyle = CType(0, Super2d3dGraphLibrary.STYLEBACKGROUND)
            .BackColor = Color.White
            .YAxisTitle = ""

            .YAxisScaleMode = CType(0, Super2d3dGraphLibrary.SCALEMODE)
            .ShowValues = False
            .LegendFont = New Font("Calibri", 11)
            .SeriesBorderStyle = New Pen() {New Pen(Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), 1.0!), New Pen(Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), 1.0!)}
            .SeriesColor = New Color() {Color.PeachPuff, Color.PowderBlue, Color.YellowGreen}
            .SeriesFillStyle = New Brush() {New SolidBrush(System.Drawing.Color.PeachPuff), New SolidBrush(System.Drawing.Color.PowderBlue)}
            .SeriesLegend = New String() {"Fatturato", "Incassato", "Da Incassare"}
            .SeriesLineStyle = New Pen() {New Pen(Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(135, Byte), Integer)), 3.0!), New Pen(Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(215, Byte), Integer)), 3.0!)}
            .SeriesPictures = New Image() {Nothing, Nothing}
            .ShowXAxis = True
            .ValuesFormat = "0"
            .ValuesLocationStyle = CType(1, Super2d3dGraphLibrary.STYLECAPTIONLOCATION)
            .YAxisNumericFormat = "0"
            .Refresh()

        End With


    End Sub
    ''' <summary>
    ''' Builds the same three series through a SeriesFactory: the factory is reset first, AddValue
    ''' appends months 1 to 12, and NewSerie separates the series, so the order of the calls decides
    ''' which values land in which series.
    ''' </summary>
    Public Sub CaricaChart(ByVal Legend() As String, ByVal valoriFatturato() As Double, ByVal valoriIncassato() As Double, ByVal valoriDaIncassare() As Double, ByVal Anno As String)

        ' Values 
        '
        Dim factory As Super2d3dGraphLibrary.SeriesFactory

        factory = New Super2d3dGraphLibrary.SeriesFactory

        With factory

            .Reset()

            .AddValue(valoriFatturato(1))
            .AddValue(valoriFatturato(2))
            .AddValue(valoriFatturato(3))
            .AddValue(valoriFatturato(4))
            .AddValue(valoriFatturato(5))
            .AddValue(valoriFatturato(6))
            .AddValue(valoriFatturato(7))
            .AddValue(valoriFatturato(8))
            .AddValue(valoriFatturato(9))
            .AddValue(valoriFatturato(10))
            .AddValue(valoriFatturato(11))
            .AddValue(valoriFatturato(12))

            .NewSerie()

            .AddValue(valoriIncassato(1))
            .AddValue(valoriIncassato(2))
            .AddValue(valoriIncassato(3))
            .AddValue(valoriIncassato(4))
            .AddValue(valoriIncassato(5))
            .AddValue(valoriIncassato(6))
            .AddValue(valoriIncassato(7))
            .AddValue(valoriIncassato(8))
            .AddValue(valoriIncassato(9))
            .AddValue(valoriIncassato(10))
            .AddValue(valoriIncassato(11))
            .AddValue(valoriIncassato(12))

            .NewSerie()

            .AddValue(valoriDaIncassare(1))
            .AddValue(valoriDaIncassare(2))
            .AddValue(valoriDaIncassare(3))
            .AddValue(valoriDaIncassare(4))
            .AddValue(valoriDaIncassare(5))
            .AddValue(valoriDaIncassare(6))
            .AddValue(valoriDaIncassare(7))
            .AddValue(valoriDaIncassare(8))
            .AddValue(valoriDaIncassare(9))
            .AddValue(valoriDaIncassare(10))
            .AddValue(valoriDaIncassare(11))
            .AddValue(valoriDaIncassare(12))

        End With

        ' Initialize Chart
        '
        With Super2d3dGraph1
            .AutoRefresh = False
            .ItemsLegend = New String() {"Gen", "Feb", "MAr", "Apr", "Mag", "Giu", "Lug", "Ago", "Set", "Ott", "Nov", "Dic"}
            .LicenseeIdentifier = "YOUR_LICENSEE_ID"
            .Title = "Analisi Fatturato /  Incassato " & Anno

            .SeriesBorderStyle = New Pen() {New Pen(Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), 1.0!), New Pen(Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), 1.0!)}
            .SeriesColor = New Color() {Color.PeachPuff, Color.PowderBlue, Color.YellowGreen}
            .SeriesFillStyle = New Brush() {New SolidBrush(System.Drawing.Color.PeachPuff), New SolidBrush(System.Drawing.Color.PowderBlue)}
            .SeriesLegend = New String() {"Fatturato", "Incassato", "Da Incassare"}
            .SeriesLineStyle = New Pen() {New Pen(Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(135, Byte), Integer)), 3.0!), New Pen(Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(215, Byte), Integer)), 3.0!)}
            .SeriesPictures = New Image() {Nothing, Nothing}
            .ShowXAxis = True
            .ValuesFormat = "0"
            .ValuesLocationStyle = CType(1, Super2d3dGraphLibrary.STYLECAPTIONLOCATION)
            .YAxisNumericFormat = "0"

        End With

        ' The series are applied to the chart only after its appearance has been set.
        factory.ApplyTo(Super2d3dGraph1)


    End Sub
    ''' <summary>
    ''' Toggles between a collapsed strip of height 62 and the full height 411, keeping the width;
    ''' collapsing also halves the opacity and expanding restores it, and the apri flag records
    ''' which state is current.
    ''' </summary>
    Private Sub BapriChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BapriChiudi.Click

        If apri Then
            Dim s As New Size(Width, 62)
            Size = s
            apri = False
            BapriChiudi.Image = My.Resources.down
            Opacity = 0.5
            Trasparente = True
            ' Setting Size in code does not raise ResizeEnd, so the new size and state are saved
            ' here explicitly.
            SalvaStato()
            BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"
        Else
            Dim s As New Size(Width, 411)
            Size = s
            apri = True
            BapriChiudi.Image = My.Resources.up
            Trasparente = False
            Opacity = 1.0
            SalvaStato()
            BapriChiudi.ToolTipText = "Minimizza finestra"
        End If

    End Sub

    ''' <summary>
    ''' Changes only the opacity, not the height, so a collapsed window can be made opaque and still
    ''' stay collapsed.
    ''' </summary>
    Private Sub Btrasparente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btrasparente.Click

        If Not Trasparente Then
            Opacity = 0.5
            Trasparente = True
            SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Visibile"
        Else
            Trasparente = False
            Opacity = 1.0
            SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        End If

    End Sub

    ''' <summary>
    ''' The starting year is the current one; nothing is loaded until Button5 runs Compilasql.
    ''' </summary>
    Private Sub FormOrdiniVendite_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        VANNO.Text = Year(Today)
        BapriChiudi.ToolTipText = "Minimizza finestra"
        Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        BotCerca.ToolTipText = "Parametri di Ricerca Dati"
    End Sub

    Private Sub FORM_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' Every user resize puts the splitter back at 400 pixels before the new size is saved.
        SplitContainer1.SplitterDistance = 400
        SalvaStato()
    End Sub
    ''' <summary>
    ''' Writes position, size and the T/V opacity flag to the CFGPANEL0F row identified by user,
    ''' application type and Progressivo; it is called after each move, user resize, collapse or
    ''' opacity change.
    ''' </summary>
    Public Sub SalvaStato()
        Dim chiave(10) As String
        Dim Valore(10) As String
        Dim BSTATO As String

        If Trasparente Then
            BSTATO = "T"
        End If
        If Not Trasparente Then
            BSTATO = "V"
        End If


        chiave(0) = "FUSER"
        Valore(0) = "'" + User + "'"

        chiave(1) = "FAPPLICAZ"
        Valore(1) = "'" + VTIPOAPPLICAZIONE.Text + "'"

        chiave(2) = "FPROGR"
        Valore(2) = Progressivo

        SQLScrivi("CFGPANEL0F", chiave, Valore, 2, User, VTIPOAPPLICAZIONE.Text, Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, BSTATO, Progressivo)

    End Sub

    ''' <summary>
    ''' Deletes this panel's CFGPANEL0F row by the same three keys, so a closed panel leaves no
    ''' stored layout behind.
    ''' </summary>
    Private Sub FORM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim chiave(10) As String
        Dim Valore(10) As String
        Dim Bstato As String

        Bstato = "C"
        chiave(0) = "FUSER"
        Valore(0) = "'" + User + "'"

        chiave(1) = "FAPPLICAZ"
        Valore(1) = "'" + VTIPOAPPLICAZIONE.Text + "'"

        chiave(2) = "FPROGR"
        Valore(2) = Progressivo

        SQLCancella("CFGPANEL0F", chiave, Valore, 2)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Compilasql()

    End Sub
    ''' <summary>
    ''' Restores the size saved when the search box opened, hides the box and reloads; SalvaWidth
    ''' and SalvaHeight must already be set, either by ApriSelezioneDocumenti or through VSalvaWidth
    ''' and VSalvaHeight.
    ''' </summary>
    Public Sub Compilasql()

        Dim s As New Size(SalvaWidth, SalvaHeight)
        Me.Size = s
        BoxRicerca.Visible = False
        CaricaIstogramma()

    End Sub

    Private Sub BotCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCerca.Click

        ApriSelezioneDocumenti()

    End Sub

    ''' <summary>
    ''' Toggles the search box: opening it stores the current size first and shrinks the form to 840
    ''' x 300, and closing it restores the stored size.
    ''' </summary>
    Public Sub ApriSelezioneDocumenti()

        If BoxRicerca.Visible = True Then
            Dim s As New Size(SalvaWidth, SalvaHeight)
            Me.Size = s
            BoxRicerca.Visible = False
        Else
            SalvaWidth = Me.Width
            SalvaHeight = Me.Height
            Dim s As New Size(840, 300)
            Me.Size = s
            ' Refresh repaints the resized form before the box is shown.
            Me.Refresh()
            BoxRicerca.Visible = True
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim SQLSTR As String
        ' Lists the customers whose Ccodice starts with what was typed; single quotes are doubled
        ' so a quote in the field cannot end the SQL literal, and an empty field lists every
        ' customer.
        SQLSTR = "Select Ccodice,CragSoc1,CragSoc2 From CLIENTI0F Where (Ccodice Like '" & Replace(Trim(VCodCli1.Text), "'", "''") & "%' ) Order by Ccodice"

        ' MyRicerca is used in a Handles clause, so assigning a new dialog connects its
        ' CambiaProperty event to fRicerca_RiceveParametri, which writes the chosen code into the
        ' VnomeCampo control.
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = SQLSTR
        MyRicerca.VnomeCampo = VCodCli1
        MyRicerca.VConnection = DBR

        MyRicerca.Vparametri = "Codice Cliente S,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,A, ,S,150,400,400,0,0,0,0"
        ' ShowDialog blocks until the lookup closes, so the dialog is only disposed after any
        ' value has been written back.
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim SQLSTR As String
        ' Same lookup as Button3, but it writes into VCodCli2, the upper end of the customer
        ' range.
        SQLSTR = "Select Ccodice,CragSoc1,CragSoc2 From CLIENTI0F Where (Ccodice Like '" & Replace(Trim(VCodCli2.Text), "'", "''") & "%' ) Order by Ccodice"

        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = SQLSTR
        MyRicerca.VnomeCampo = VCodCli2
        MyRicerca.VConnection = DBR

        MyRicerca.Vparametri = "Codice Cliente S,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,A, ,S,150,400,400,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Reads and writes DBR, the connection every query and lookup on this form opens against.
    ''' </summary>
    Public Property VConnection() As ADODB.Connection
        Get
            Return DBR
        End Get
        Set(ByVal Value As ADODB.Connection)
            DBR = Value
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
            Return TipoConnessione
        End Get
        Set(ByVal Value As String)
            TipoConnessione = Value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the Integer Progressivo as a String; setting text that cannot be converted to a
    ''' number fails in the implicit conversion.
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
    ''' Same String-to-Integer conversion for the saved width and height that Compilasql uses.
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
    ''' LocationChanged fires on every change of position, including during a drag, and each change
    ''' writes the state through SalvaStato.
    ''' </summary>
    Private Sub FormOrdiniVendite_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        SalvaStato()
    End Sub

End Class
