' Builds a year's monthly supplier purchasing report from SCADENZE0F. For each month it sums
' invoiced amounts and paid amounts, derives the unpaid remainder, shows the twelve values and
' totals in text boxes, and draws them as a three-series bar chart. CaricaIstogramma reads the
' year and the optional supplier range, fills the arrays and hands them to caricaChart2.
' Compilasql runs it from the search panel that ApriSelezioneDocumenti opens. The form's position,
' size and opacity flag are written to CFGPANEL0F through SalvaStato on every move, resize end or
' toggle, keyed by user, application and Progressivo.
Imports Super2d3dGraphLibrary


Public Class FormAcquistatoDaPagare


    Public XStringaSql As String

    Dim blnMoving As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    Dim blnClick As Boolean = False
    Dim XMouseDownX As Integer
    Dim XMouseDownY As Integer
    Dim Xresize As Boolean = False

    ''' <summary>
    ''' Third key, with user and application, of this panel's CFGPANEL0F row; set from outside
    ''' through Vprogr.
    ''' </summary>
    Public Progressivo As Integer
    ''' <summary>
    ''' True while the form is at half opacity; SalvaStato stores it as "T", otherwise "V".
    ''' </summary>
    Public Trasparente As Boolean
    ''' <summary>
    ''' Form size saved by ApriSelezioneDocumenti before it shrinks the form to show the search box,
    ''' and restored by Compilasql or a second BotCerca click. It stays 0 until saved there or set
    ''' through VSalvaWidth/VSalvaHeight.
    ''' </summary>
    Dim SalvaWidth As Integer
    Dim SalvaHeight As Integer


    ''' <summary>
    ''' Runs two passes of twelve monthly queries, one for invoiced and one for paid amounts, then
    ''' derives the unpaid amounts and fills the text boxes and chart. It finally stores the filter
    ''' values in CFGPANEL0F.
    ''' </summary>
    Public Sub CaricaIstogramma()
        Dim Wdata As String
        Dim WdataD As String
        Dim StringaSql As String

        ' Arrays have 13 slots so months index as 1 to 12; the chart reads only slots 1 to 12.
        Dim VAppoFatt(12) As Double
        Dim VAppoPagato(12) As Double
        Dim VAppoDaIncassare(12) As Double
        Dim VSaldo(12) As String

        Dim ValoreSaldo As Double

        Dim Wggmese() As String
        Dim Mese As String
        Dim MMese() As String = {"Gen", "Feb", "Mar", "Apr", "Mag", "Giu", "Lug", "Ago", "Set", "Ott", "Nov", "Dic"}
        Wggmese = MMese

        Dim Rs As New ADODB.Recordset

        VSaldo(0) = "ARTICOLO1"
        ValoreSaldo = 0
        Dim ValoreSaldoFatturatoTotale As Double
        Dim ValoreSaldoPagatoTotale As Double
        Dim ValoreDaPagareTotale As Double
        ' An empty year defaults to the current one; a non-numeric year makes Date.DaysInMonth
        ' throw further down.
        If VANNO.Text.Trim.Trim = "" Then
            VANNO.Text = Year(Today)
        End If
        ' A single supplier code becomes the range from that supplier to itself.
        If VCodCli1.Text.Trim <> "" And VCodCli2.Text.Trim = "" Then VCodCli2.Text = VCodCli1.Text

        For I As Integer = 1 To 12

            Mese = I.ToString.PadLeft(2, "0")
            ' Dates are built as dd/MM/yyyy text and turned into SQL literals by DataConv; for
            ' March 2024 the range is 01/03/2024 to 31/03/2024.
            Wdata = "01/" & "" & Mese & "/" & VANNO.Text.Trim
            ' The upper bound is the last day of this month in VANNO. Both bounds are inclusive
            ' (>= and <=), so an invoice dated on either end counts.
            WdataD = Date.DaysInMonth(VANNO.Text, Mese) & "" & "/" & Mese & "/" & VANNO.Text.Trim


            ' Reset so a month with no matching rows shows 0 instead of a value left from an
            ' earlier call.
            VAppoFatt(I) = 0

            ' WHERE BCLIFOR = 'F' together with GROUP BY BCLIFOR yields at most one row, so the
            ' read loop below runs zero or one time per month.
            StringaSql = "SELECT BCLIFOR,SUM(SCADENZE0F.BIMPORTOSCADENZA) as Qta1 "
            StringaSql = StringaSql & "FROM SCADENZE0F "
            StringaSql = StringaSql & "WHERE  BDDATAFATTURA >= " & DataConv(Wdata) & " "
            StringaSql = StringaSql & "AND BDDATAFATTURA <= " & DataConv(WdataD) & " "
            StringaSql = StringaSql & "And BCLIFOR = 'F' "

            ' Because of the copy above, this applies whenever either code box was filled. With
            ' only the upper code typed, Val of the empty lower box gives 0, so the range starts
            ' at 0. Val returns a Double, and the invariant culture keeps any decimal point as a
            ' dot in the SQL text.
            If VCodCli2.Text.Trim <> "" Then
                StringaSql = StringaSql & "and (SCADENZE0F.BCODICECLIENTE >= " & Val(VCodCli1.Text).ToString(Globalization.CultureInfo.InvariantCulture) & " ) And (SCADENZE0F.BCODICECLIENTE <= " & Val(VCodCli2.Text).ToString(Globalization.CultureInfo.InvariantCulture) & " ) "
            End If


            StringaSql = StringaSql & "Group by SCADENZE0F.BCLIFOR"


            ' The same Recordset is reopened every month, so the Close after the loop must run
            ' before the next Open; ADO refuses to open a recordset that is still open.
            Rs.Open(StringaSql, DBR, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            Cursor.Current = Cursors.Arrow


            Do While Rs.EOF = False
                ' The yearly total starts at 0 on each call because it is a local, and it grows by
                ' each month's sum.
                ValoreSaldoFatturatoTotale = ValoreSaldoFatturatoTotale + Rs.Fields("Qta1").Value
                VAppoFatt(I) = Rs.Fields("Qta1").Value
                Rs.MoveNext()
            Loop
            Rs.Close()

        Next I

        ' FormatNumber gives two decimals, no leading zero before the point (0.5 shows as ".50"),
        ' a minus sign for negatives and grouped thousands in the current culture.
        VFattuartoTOTALE.Text = FormatNumber(ValoreSaldoFatturatoTotale, 2, False, False, True)

        VFattuarto1.Text = FormatNumber(VAppoFatt(1), 2, False, False, True)
        VFattuarto2.Text = FormatNumber(VAppoFatt(2), 2, False, False, True)
        VFattuarto3.Text = FormatNumber(VAppoFatt(3), 2, False, False, True)
        VFattuarto4.Text = FormatNumber(VAppoFatt(4), 2, False, False, True)
        VFattuarto5.Text = FormatNumber(VAppoFatt(5), 2, False, False, True)
        VFattuarto6.Text = FormatNumber(VAppoFatt(6), 2, False, False, True)
        VFattuarto7.Text = FormatNumber(VAppoFatt(7), 2, False, False, True)
        VFattuarto8.Text = FormatNumber(VAppoFatt(8), 2, False, False, True)
        VFattuarto9.Text = FormatNumber(VAppoFatt(9), 2, False, False, True)
        VFattuarto10.Text = FormatNumber(VAppoFatt(10), 2, False, False, True)
        VFattuarto11.Text = FormatNumber(VAppoFatt(11), 2, False, False, True)
        VFattuarto12.Text = FormatNumber(VAppoFatt(12), 2, False, False, True)

        'PAGATO


        Array.Clear(VAppoPagato, 0, VAppoPagato.Length)

        ' Same month ranges and supplier filter as the first pass, but summing IMPORTOPAGATO over
        ' invoices dated in the month, not over payment dates.
        For I As Integer = 1 To 12

            Mese = I.ToString.PadLeft(2, "0")
            Wdata = "01/" & "" & Mese & "/" & VANNO.Text.Trim
            WdataD = Date.DaysInMonth(VANNO.Text, Mese) & "" & "/" & Mese & "/" & VANNO.Text.Trim

            VAppoPagato(I) = 0

            StringaSql = "SELECT BCLIFOR,SUM(SCADENZE0F.IMPORTOPAGATO) as Qta1 "
            StringaSql = StringaSql & "FROM SCADENZE0F "
            StringaSql = StringaSql & "WHERE  BDDATAFATTURA >= " & DataConv(Wdata) & " "
            StringaSql = StringaSql & "AND BDDATAFATTURA <= " & DataConv(WdataD) & " "
            StringaSql = StringaSql & "And BCLIFOR = 'F' "

            If VCodCli2.Text.Trim <> "" Then
                StringaSql = StringaSql & "and (SCADENZE0F.BCODICECLIENTE >= " & Val(VCodCli1.Text).ToString(Globalization.CultureInfo.InvariantCulture) & " ) And (SCADENZE0F.BCODICECLIENTE <= " & Val(VCodCli2.Text).ToString(Globalization.CultureInfo.InvariantCulture) & " ) "
            End If

            StringaSql = StringaSql & "Group by SCADENZE0F.BCLIFOR"


            Rs.Open(StringaSql, DBR, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            Cursor.Current = Cursors.Arrow

            Do While Rs.EOF = False
                ValoreSaldoPagatoTotale = ValoreSaldoPagatoTotale + Rs.Fields("Qta1").Value
                VAppoPagato(I) = Rs.Fields("Qta1").Value
                Rs.MoveNext()
            Loop
            Rs.Close()

        Next I


        VIncassatoTotale.Text = FormatNumber(ValoreSaldoPagatoTotale, 2, False, False, True)
        Vincassato1.Text = FormatNumber(VAppoPagato(1), 2, False, False, True)
        Vincassato2.Text = FormatNumber(VAppoPagato(2), 2, False, False, True)
        Vincassato3.Text = FormatNumber(VAppoPagato(3), 2, False, False, True)
        Vincassato4.Text = FormatNumber(VAppoPagato(4), 2, False, False, True)
        Vincassato5.Text = FormatNumber(VAppoPagato(5), 2, False, False, True)
        Vincassato6.Text = FormatNumber(VAppoPagato(6), 2, False, False, True)
        Vincassato7.Text = FormatNumber(VAppoPagato(7), 2, False, False, True)
        Vincassato8.Text = FormatNumber(VAppoPagato(8), 2, False, False, True)
        Vincassato9.Text = FormatNumber(VAppoPagato(9), 2, False, False, True)
        Vincassato10.Text = FormatNumber(VAppoPagato(10), 2, False, False, True)
        Vincassato11.Text = FormatNumber(VAppoPagato(11), 2, False, False, True)
        Vincassato12.Text = FormatNumber(VAppoPagato(12), 2, False, False, True)

        ' The monthly unpaid amount is clamped at 0 when payments exceed invoicing, so an overpaid
        ' month shows no negative bar.
        For I As Integer = 1 To 12
            If VAppoFatt(I) > VAppoPagato(I) Then
                VAppoDaIncassare(I) = VAppoFatt(I) - VAppoPagato(I)
            Else
                VAppoDaIncassare(I) = 0
            End If
        Next I

        VDAIncassare1.Text = FormatNumber(VAppoDaIncassare(1), 2, False, False, True)
        VDAIncassare2.Text = FormatNumber(VAppoDaIncassare(2), 2, False, False, True)
        VDAIncassare3.Text = FormatNumber(VAppoDaIncassare(3), 2, False, False, True)
        VDAIncassare4.Text = FormatNumber(VAppoDaIncassare(4), 2, False, False, True)
        VDAIncassare5.Text = FormatNumber(VAppoDaIncassare(5), 2, False, False, True)
        VDAIncassare6.Text = FormatNumber(VAppoDaIncassare(6), 2, False, False, True)
        VDAIncassare7.Text = FormatNumber(VAppoDaIncassare(7), 2, False, False, True)
        VDAIncassare8.Text = FormatNumber(VAppoDaIncassare(8), 2, False, False, True)
        VDAIncassare9.Text = FormatNumber(VAppoDaIncassare(9), 2, False, False, True)
        VDAIncassare10.Text = FormatNumber(VAppoDaIncassare(10), 2, False, False, True)
        VDAIncassare11.Text = FormatNumber(VAppoDaIncassare(11), 2, False, False, True)
        VDAIncassare12.Text = FormatNumber(VAppoDaIncassare(12), 2, False, False, True)

        ' The yearly remainder is not clamped per month. With January invoiced 100 and paid 150,
        ' and February invoiced 200 and paid 50, the monthly cells show 0 and 150, but this total
        ' is 300 − 200 = 100.
        ValoreDaPagareTotale = ValoreSaldoFatturatoTotale - ValoreSaldoPagatoTotale
        VDAFTotale.Text = FormatNumber(ValoreDaPagareTotale, 2, False, False, True)


        ' Passes the three arrays in the order invoiced, paid, unpaid, which caricaChart2 maps to
        ' series 0, 1 and 2.
        caricaChart2(Wggmese, VAppoFatt, VAppoPagato, VAppoDaIncassare, VANNO.Text.Trim)

        ' Redraws after caricaChart2 has set every property with AutoRefresh off.
        Super2d3dGraph1.RefreshChart()

        Dim Vfunzione(10) As String
        Dim Ffunzione(10) As String

        ' Slots 1, 4 and 5 carry the year and the supplier range, and slots 2 and 3 are blanked.
        ' The key pairs that follow quote user and application as SQL strings and pass Progressivo
        ' unquoted.
        Dim Vc1() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " "}
        Vc1(1) = VANNO.Text.Trim
        Vc1(2) = ""
        Vc1(3) = ""
        Vc1(4) = VCodCli1.Text
        Vc1(5) = VCodCli2.Text
        Vfunzione(0) = "FUSER"
        Ffunzione(0) = "'" & User & "'"
        Vfunzione(1) = "FAPPLICAZ"
        Ffunzione(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"

        Vfunzione(2) = "FPROGR"
        Ffunzione(2) = Progressivo
        SQLAggiornaStringasql("CFGPANEL0F", Vfunzione, Ffunzione, 2, Vc1, User, VTIPOAPPLICAZIONE.Text, Progressivo)


    End Sub

    ''' <summary>
    ''' Copies slots 1 to 12 of each array into its own ArrayList in January-to-December order. The
    ''' series index lines up with the matching entries of SeriesColor and SeriesLegend: 0
    ''' Acquistato, 1 Pagato, 2 Da Pagare.
    ''' </summary>
    Public Sub caricaChart2(ByVal Legend() As String, ByVal valoriFatturato() As Double, ByVal valoriIncassato() As Double, ByVal valoriDaIncassare() As Double, ByVal Anno As String)

        Dim Series(2) As ArrayList

        Series(0) = New ArrayList() 'Fatturato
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


        Series(1) = New ArrayList() 'Incassato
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


        Series(2) = New ArrayList() 'Saldo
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


        With Super2d3dGraph1
            ' With AutoRefresh off, the property assignments below do not redraw one by one; the
            ' single Refresh at the end draws the result.
            .AutoRefresh = False

            ' Category labels are fixed here, one per value in each series, so each series must
            ' hold exactly twelve entries in month order.
            .ItemsLegend = New String() {"Gen", "Feb", "MAr", "Apr", "Mag", "Giu", "Lug", "Ago", "Set", "Ott", "Nov", "Dic"}

            .LicenseeIdentifier = "LICENSEE_ID_PLACEHOLDER"
            .Title = "Analisi Fatturato /  Incassato " & Anno
            .Series = Series
            .Style = STYLE2D3D.BarHorizontalMultipleSuper3d

            .BackStyle = STYLEBACKGROUND.None
            .BackColor = Color.White
            .YAxisTitle = ""
            ' The axis range follows the data, so the largest monthly value sets the scale.
            .YAxisScaleMode = SCALEMODE.AUTOMATICo
            .ShowValues = False
            .LegendFont = New Font("Calibri", 11)
            .SeriesBorderStyle = New Pen() {New System.Drawing.Pen(Color.FromArgb(-16777216), 1), New System.Drawing.Pen(Color.FromArgb(-16777216), 1)}
            ' Colours pair by index with the series: PeachPuff for invoiced, PowderBlue for paid,
            ' YellowGreen for unpaid.
            .SeriesColor() = New Color() {Color.PeachPuff, Color.PowderBlue, Color.YellowGreen}
            .SeriesFillStyle = New Drawing.Brush() {New System.Drawing.SolidBrush(Color.PeachPuff), New System.Drawing.SolidBrush(Color.PowderBlue)}
            .SeriesLegend = New String() {"Acquistato", "Pagato", "Da Pagare"}
            .SeriesLineStyle() = New Pen() {New System.Drawing.Pen(Color.FromArgb(-2820473), 3), New System.Drawing.Pen(Color.FromArgb(-3238185), 3)}
            .SeriesPictures = New Drawing.Image() {Nothing, Nothing}

            .ShowXAxis = True
            .ValuesFormat = "0"
            .ValuesLocationStyle = STYLECAPTIONLOCATION.InCenter

            .YAxisNumericFormat = "0"

            .Refresh()
        End With


    End Sub


    ''' <summary>
    ''' Toggles between a 62-pixel-high collapsed form and the 411-pixel full height, keeping the
    ''' width. Collapsing also makes the form translucent, and expanding restores full opacity, so
    ''' the stored flag follows the collapse state.
    ''' </summary>
    Private Sub BapriChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BapriChiudi.Click
        If apri = True Then
            Size = New Size(Me.Width, 62)
            apri = False
            BapriChiudi.Image = My.Resources.down
            Opacity = 0.5
            Trasparente = True
            ' Called after Opacity and Trasparente change, so the saved row holds the new flag and
            ' size.
            salvastato()
            BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"
        Else
            Size = New Size(Me.Width, 411)
            apri = True
            BapriChiudi.Image = My.Resources.up
            Trasparente = False
            Opacity = 1
            salvastato()
            BapriChiudi.ToolTipText = "Minimizza finestra"
        End If
    End Sub

    ''' <summary>
    ''' Flips only opacity and its flag; the size is kept and the new state is saved at once.
    ''' </summary>
    Private Sub Btrasparente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btrasparente.Click

        If Trasparente = False Then
            Opacity = 0.5
            Trasparente = True
            salvastato()
            Btrasparente.ToolTipText = "Rendi finestra Visibile"
        Else
            Trasparente = False
            Opacity = 1
            salvastato()
            Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        End If
    End Sub

    ''' <summary>
    ''' Seeds the year so the first search defaults to the current year.
    ''' </summary>
    Private Sub FormOrdiniVendite_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        VANNO.Text = Year(Today)
        BapriChiudi.ToolTipText = "Minimizza finestra"
        Btrasparente.ToolTipText = "Rendi finestra Trasparente"


        BotCerca.ToolTipText = "Parametri di Ricerca Dati"

    End Sub


    ''' <summary>
    ''' The splitter is put back to 400 after every user resize, then the new size is saved.
    ''' </summary>
    Private Sub FORM_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd
        SplitContainer1.SplitterDistance = 400
        salvastato()
    End Sub

    ''' <summary>
    ''' Also reached as salvastato, since Visual Basic names are case-insensitive. It writes
    ''' location, size and the T/V flag under the user, application and Progressivo key.
    ''' </summary>
    Public Sub SalvaStato()
        Dim Vfunzione(10) As String
        Dim Ffunzione(10) As String
        Dim Vautorizzazione As String
        If Trasparente = True Then
            Vautorizzazione = "T"
        End If
        If Trasparente = False Then
            Vautorizzazione = "V"
        End If
        Vfunzione(0) = "FUSER"
        Ffunzione(0) = "'" & User & "'"
        Vfunzione(1) = "FAPPLICAZ"
        Ffunzione(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"

        Vfunzione(2) = "FPROGR"
        Ffunzione(2) = Progressivo
        ' Size and position are read at call time, so calls made during a move or resize store the
        ' current values.
        SQLScrivi("CFGPANEL0F", Vfunzione, Ffunzione, 2, User, VTIPOAPPLICAZIONE.Text, Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, Vautorizzazione, Me.Progressivo)

    End Sub

    ''' <summary>
    ''' Sends the same three key pairs to SQLCancella when the form closes.
    ''' </summary>
    Private Sub FORM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Dim Vfunzione(10) As String
        Dim Ffunzione(10) As String
        Dim Vautorizzazione As String
        Vautorizzazione = "C"

        Vfunzione(0) = "FUSER"
        Ffunzione(0) = "'" & User & "'"
        Vfunzione(1) = "FAPPLICAZ"
        Ffunzione(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"


        Vfunzione(2) = "FPROGR"
        Ffunzione(2) = Progressivo
        SQLCancella("CFGPANEL0F", Vfunzione, Ffunzione, 2)


    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Compilasql()
    End Sub

    ''' <summary>
    ''' Restores the size saved when the search box was opened, hides the box and recomputes the
    ''' report. Called before ApriSelezioneDocumenti has run and without VSalvaWidth/VSalvaHeight
    ''' set, it requests a 0 by 0 size.
    ''' </summary>
    Public Sub Compilasql()

        Size = New Size(SalvaWidth, SalvaHeight)
        BoxRicerca.Visible = False
        CaricaIstogramma()

    End Sub

    Private Sub BotCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCerca.Click
        ApriSelezioneDocumenti()
    End Sub

    ''' <summary>
    ''' The first call saves the current size and shrinks the form to 840×300 to show the search
    ''' box. The next call restores the saved size and hides the box without running the report.
    ''' </summary>
    Public Sub ApriSelezioneDocumenti()
        If BoxRicerca.Visible = True Then

            Size = New Size(SalvaWidth, SalvaHeight)
            BoxRicerca.Visible = False
        Else
            SalvaWidth = Me.Width
            SalvaHeight = Me.Height
            Size = New Size(840, 300)
            Me.Refresh()

            BoxRicerca.Visible = True
        End If
    End Sub

    Private WithEvents MyRicerca As MyRicerca.FRicerca

    ''' <summary>
    ''' Each of the three returned values overwrites its target control only when it is non-blank,
    ''' so an empty column leaves the existing text.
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

    Private WithEvents MyRicercaArticoli As MyRicercaArticoli.FricercaArticoli

    ''' <summary>
    ''' Unlike the handler above, this copies the value even when it is blank.
    ''' </summary>
    Private Sub fRicercaArticoli_RiceveParametri(ByVal sender As Object, ByVal e As MyRicercaArticoli.PassaParametri) Handles MyRicercaArticoli.CambiaProperty

        e.ValoreNomeCampo.Text = e.ValoreStringa

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim defaultsql As String
        ' Single quotes in the typed code are doubled so the LIKE literal stays well formed; the
        ' trailing % makes it a prefix match, so an empty box lists every supplier.
        defaultsql = "Select Ccodice,CragSoc1,CragSoc2 From FORNITORI0F Where (Ccodice Like '" & Replace(Trim(VCodCli1.Text), "'", "''") & "%' ) Order by Ccodice"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = defaultsql
        MyRicerca.VnomeCampo = VCodCli1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Fornitore S,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,A, ,S,150,400,400,0,0,0,0"
        ' ShowDialog is modal, so the lines after it run only once the dialog is closed. The
        ' chosen values come back through the CambiaProperty handler into VCodCli1, given as
        ' VnomeCampo.
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim defaultsql As String
        ' Same lookup as Button3, but the prefix comes from VCodCli2 and the result goes back to
        ' it.
        defaultsql = "Select Ccodice,CragSoc1,CragSoc2 From FORNITORI0F Where (Ccodice Like '" & Replace(Trim(VCodCli2.Text), "'", "''") & "%' ) Order by Ccodice"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = defaultsql
        MyRicerca.VnomeCampo = VCodCli2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Fornitore S,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,A, ,S,150,400,400,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Reads and writes DBR, the connection that CaricaIstogramma and the supplier lookups use.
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
    ''' Exposed as String over an Integer field, so a non-numeric value fails to convert when set.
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
    ''' String wrapper over the integer width restored by Compilasql; the value must be numeric.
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
    ''' Saves on every location change, so a drag writes the layout row repeatedly.
    ''' </summary>
    Private Sub FormOrdiniVendite_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        salvastato()
    End Sub
End Class
