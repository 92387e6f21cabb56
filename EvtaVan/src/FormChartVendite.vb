' Shows monthly sales totals as a one-series vertical bar chart and keeps its own window state.
' CaricaIstogramma (current year, no filters) and CompilaSQL (filters from the search panel) both
' build a grouped query over STATV00F joined to ARTICOLI0F. They pass it to CompilaIstogramma,
' which adds up the twelve monthly columns across every returned row and hands the totals to
' CaricaChart. Lookup buttons open search dialogs, and the dialogs' CambiaProperty events write
' the chosen codes back into the filter boxes. Moving, resizing, collapsing or toggling
' transparency writes position, size and state to CFGPANEL0F through SalvaStato, and closing
' deletes that row.
Imports System.Math
Public Class FormChartVendite

    ''' <summary>
    ''' Declared WithEvents so fRicerca_RiceveParametri receives the dialog's CambiaProperty event;
    ''' a new instance is assigned for each client lookup.
    ''' </summary>
    Dim WithEvents MyRicerca As MyRicerca.FRicerca
    Dim WithEvents MyRicercaArticoli As MyRicercaArticoli.FricercaArticoli
    Public XStringaSql As String
    ''' <summary>
    ''' Backing field of VStringasql; CompilaSQL stores the last query it ran here.
    ''' </summary>
    Public TStringaSql As String
    Dim blnMoving As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    Dim blnClick As Boolean = False
    Dim XMouseDownX As Integer
    Dim XMouseDownY As Integer
    Dim Xresize As Boolean = False
    ''' <summary>
    ''' Third key column (FPROGR) of this form's CFGPANEL0F row, together with the user and the
    ''' application type; also readable and writable through Vprogr.
    ''' </summary>
    Public Progressivo As Integer
    ''' <summary>
    ''' Drives the opacity toggles, and SalvaStato saves it as "T" when set and "V" when clear.
    ''' </summary>
    Dim Trasparente As Boolean
    ''' <summary>
    ''' Form size saved just before the search panel enlarges the form; BotCerca_Click and
    ''' CompilaSQL restore it when the panel closes.
    ''' </summary>
    Dim SalvaWidth As Integer
    Dim SalvaHeight As Integer


    ''' <summary>
    ''' Each of the three returned values is copied only when it is not blank, so an empty value
    ''' leaves the target control's text unchanged; the event arguments name which controls to fill.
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
    ''' Unlike the client lookup, this overwrites the target text even when the returned value is
    ''' blank.
    ''' </summary>
    Private Sub fRicercaArticoli_RiceveParametri(ByVal sender As Object, ByVal e As MyRicercaArticoli.PassaParametri) Handles MyRicercaArticoli.CambiaProperty
        e.ValoreNomeCampo.Text = e.ValoreStringa


    End Sub

    ''' <summary>
    ''' Default chart: a year filter only, taken from Year(Today), with no client or article limits.
    ''' Grouping by article and year gives one row per article holding its twelve monthly sums.
    ''' </summary>
    Public Sub CaricaIstogramma()

        Dim StringaSql As String

        StringaSql = "Select STATV00F.SANNO,STATV00F.ACODICE,ARTICOLI0F.Adescrizione, "
        StringaSql = StringaSql & "SUM(STATV00F.Sval1) as Qta1 , SUM(STATV00F.Sval2) as Qta2, SUM(STATV00F.Sval3) as Qta3, SUM(STATV00F.Sval4) as Qta4, SUM(STATV00F.Sval5) as Qta5, SUM(STATV00F.Sval6) as Qta6, SUM(STATV00F.Sval7) as Qta7, SUM(STATV00F.Sval8) as Qta8, SUM(STATV00F.Sval9) as Qta9, SUM(STATV00F.Sval10) as Qta10, SUM(STATV00F.Sval11) as Qta11, SUM(STATV00F.Sval12) as Qta12 From ARTICOLI0F,STATV00F Where ARTICOLI0F.Acodice=STATV00F.ACODICE "
        StringaSql = StringaSql & " And (STATV00F.SANNO = " & Year(Today) & " )"

        StringaSql = StringaSql & " Group by STATV00F.Acodice,STATV00F.SANNO,ARTICOLI0F.Adescrizione"

        CompilaIstogramma(StringaSql)

    End Sub

    ''' <summary>
    ''' Sums the monthly columns of every row into one total per month and then draws the chart.
    ''' Example: rows for two articles with Qta1 of 10 and 5 give valori(1) = 15.
    ''' </summary>
    Public Sub CompilaIstogramma(ByVal StringaSql As String)

        ' Thirteen slots, 0 to 12; months go in 1 to 12 and slot 0 stays zero.
        Dim valori(12) As Double
        Dim qtaTot As Double
        Dim vestremo As Double
        Dim mesi() As String
        Dim tot As Double
        Dim nr As Integer
        Dim i As Integer
        Dim VenduTot As Double
        Dim StaTot As Double
        Dim ordTot As Double
        Dim dispTot As Double
        Dim OfTot As Double
        Dim ordAcqTot As Double
        Dim AscheletroTot As Double
        Dim ArticoliTot As Double
        ' Only entry 0 is filled, so the chart's single series is labelled "Venduto".
        Dim Articolo(12) As String
        Dim j As Integer

        Dim mese(11) As String
        mese(0) = "Gen"
        mese(1) = "Feb"
        mese(2) = "MAr"
        mese(3) = "Apr"
        mese(4) = "Mag"
        mese(5) = "Giu"
        mese(6) = "Lug"
        mese(7) = "Ago"
        mese(8) = "Set"
        mese(9) = "Ott"
        mese(10) = "Nov"
        mese(11) = "Dic"
        ' The twelve month abbreviations become the x-axis legend in CaricaChart.
        mesi = mese

        Dim MRs As New ADODB.Recordset

        Articolo(0) = "Venduto"
        qtaTot = 0
        MRs.Open(StringaSql, DBR, 1, ADODB.LockTypeEnum.adLockOptimistic)
        System.Windows.Forms.Cursor.Current = Cursors.Arrow

        Array.Clear(valori, 0, valori.Length) ' azzera tutti i valori prima della ricerca

        While MRs.EOF = False

            ' i restarts at 0 for each row so that the first increment puts January in slot 1.
            tot = 0
            i = 0

            ' Fields 3 to 14 are Qta1 to Qta12, because the query selects SANNO, ACODICE and
            ' Adescrizione first.
            For j = 3 To 14
                tot = tot + MRs.Fields(j).Value
                i = i + 1
                valori(i) = valori(i) + MRs.Fields(j).Value

                If valori(i) > vestremo Then
                    vestremo = valori(i)

                End If

            Next


            ' nr stays 0 only when no row was read, which lets the check below tell an empty
            ' result apart.
            nr = 12


            MRs.MoveNext()

        End While
        MRs.Close()

        ' With an empty result the method returns before CaricaChart, so the chart keeps whatever
        ' it showed before.
        If nr = 0 Then
            Exit Sub
        End If


        CaricaChart(mesi, valori, Articolo)

    End Sub

    ''' <summary>
    ''' Legend holds the month names and valori holds totals indexed 1 to 12; the title is built
    ''' from whichever filter boxes are filled.
    ''' </summary>
    Public Sub CaricaChart(ByVal Legend() As String, ByVal valori() As Double, ByVal Articolo() As String)
        Dim Descrizione As String


        With Super2d3dGraph1

            ' Automatic redraw is switched off while the properties are set one by one; ApplyTo at
            ' the end pushes the values to the chart.
            .AutoRefresh = False

            ' an aspetto completamente a piacere del programmatore
            .BackColor = Color.FromArgb(CInt(-5192482))

            ' le voci da inserire nella legenda
            .ItemsLegend = Legend

            ' la chiave che si ottiene acquistando la licenza del controllo
            .LicenseeIdentifier = "YOUR-LICENSEE-ID"

            ' Only filled boxes add a part to the title, so a year and one article give "Anno : …
            ' Articolo : …". If the year box is empty, Descrizione starts as Nothing, and VB
            ' concatenation treats that as an empty string.
            If Vanno1.Text.Trim <> "" Then


                Descrizione = "Anno : " & Vanno1.Text
            End If

            If VCodCli1.Text.Trim <> "" Then
                Descrizione = Descrizione & " Cliente : " & VCodCli1.Text
            End If

            If VCodCli2.Text.Trim <> "" Then
                Descrizione = Descrizione & " a Cliente : " & VCodCli2.Text
            End If

            If CodParte1.Text.Trim <> "" Then
                Descrizione = Descrizione & " Articolo : " & CodParte1.Text
            End If

            If Codparte2.Text.Trim <> "" Then
                Descrizione = Descrizione & " a Articolo : " & Codparte2.Text
            End If

            .Title = Descrizione


            ' One inner list holds the series: twelve values in month order, matching ItemsLegend
            ' position by position.
            .Series = New ArrayList() {New ArrayList}
            .Series(0) = New ArrayList
            .Series(0).Add(valori(1))
            .Series(0).Add(valori(2))
            .Series(0).Add(valori(3))
            .Series(0).Add(valori(4))
            .Series(0).Add(valori(5))
            .Series(0).Add(valori(6))
            .Series(0).Add(valori(7))
            .Series(0).Add(valori(8))
            .Series(0).Add(valori(9))
            .Series(0).Add(valori(10))
            .Series(0).Add(valori(11))
            .Series(0).Add(valori(12))
            ' The pen, colour and brush arrays below carry several entries, although only one
            ' series is filled.
            .SeriesBorderStyle = New Pen() {New Pen(Color.FromArgb(-16777216), 1.0!), New Pen(Color.FromArgb(-16777216), 1.0!)}
            .SeriesColor = New Color() {Color.FromArgb(-2425385), Color.FromArgb(-735299), Color.FromArgb(-210359), Color.FromArgb(-12040191), Color.FromArgb(-6381451), Color.FromArgb(-15154881), Color.FromArgb(-3552304), Color.FromArgb(-3077533), Color.FromArgb(-12318219)}
            .SeriesFillStyle = New Brush() {New SolidBrush(Color.FromArgb(-2425385)), New SolidBrush(Color.FromArgb(-735299)), New SolidBrush(Color.FromArgb(-210359)), New SolidBrush(Color.FromArgb(-12040191)), New SolidBrush(Color.FromArgb(-6381451)), New SolidBrush(Color.FromArgb(-15154881)), New SolidBrush(Color.FromArgb(-3552304)), New SolidBrush(Color.FromArgb(-3077533)), New SolidBrush(Color.FromArgb(-12318219))}
            .SeriesLegend = Articolo
            .SeriesLineStyle = New Pen() {New Pen(Color.FromArgb(-483641), 3.0!), New Pen(Color.FromArgb(-1461878), 3.0!), New Pen(Color.FromArgb(-13924184), 3.0!), New Pen(Color.FromArgb(-14357798), 3.0!), New Pen(Color.FromArgb(-411703), 3.0!), New Pen(Color.FromArgb(-13196691), 3.0!), New Pen(Color.FromArgb(-4954463), 3.0!), New Pen(Color.FromArgb(-11031428), 3.0!), New Pen(Color.FromArgb(-249634), 3.0!)}


            .SeriesPictures = New Image() {Nothing}

            .ShowXAxis = True

            .Style = Super2d3dGraphLibrary.STYLE2D3D.VerticalBar2D


            .ValuesFormat = "0"


            .YAxisNumericFormat = "0"

        End With

        ' The same twelve monthly totals go through the series factory, and ApplyTo writes them
        ' into the chart.
        Dim factory As New Super2d3dGraphLibrary.SeriesFactory

        factory.AddValue(valori(1))
        factory.AddValue(valori(2))
        factory.AddValue(valori(3))
        factory.AddValue(valori(4))
        factory.AddValue(valori(5))
        factory.AddValue(valori(6))
        factory.AddValue(valori(7))
        factory.AddValue(valori(8))
        factory.AddValue(valori(9))
        factory.AddValue(valori(10))
        factory.AddValue(valori(11))
        factory.AddValue(valori(12))

        factory.ApplyTo(Super2d3dGraph1)

    End Sub

    ''' <summary>
    ''' Toggles between a collapsed strip 62 pixels high at half opacity and a 411-pixel-high window
    ''' at full opacity, tracked by apri. Collapsing also marks the form transparent, so the state
    ''' that is saved is "T". Both branches persist the new size and state.
    ''' </summary>
    Private Sub BapriChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BapriChiudi.Click
        Dim fSize As Size

        If apri = True Then
            fSize = New Size(Me.Width, 62)
            Me.Size = fSize
            apri = False
            BapriChiudi.Image = My.Resources.down
            Me.Opacity = 0.5
            Trasparente = True
            SalvaStato()
            BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"
        Else
            fSize = New Size(Me.Width, 411)
            Me.Size = fSize
            apri = True
            BapriChiudi.Image = My.Resources.up
            Trasparente = False
            Me.Opacity = 1
            SalvaStato()
            BapriChiudi.ToolTipText = "Minimizza finestra"
        End If
    End Sub

    ''' <summary>
    ''' Changes only opacity and the saved state; the height is left as it is.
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

    Private Sub FormChartVendite_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        BapriChiudi.ToolTipText = "Minimizza finestra"
        Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        BotCerca.ToolTipText = "Parametri di Ricerca Dati"
    End Sub


    ''' <summary>
    ''' ResizeEnd fires once when a resize drag finishes, so the size is saved once per resize and
    ''' not on every step.
    ''' </summary>
    Private Sub FORM_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd
        SalvaStato()
    End Sub

    ''' <summary>
    ''' Saves location, size and state under the key user, application type and Progressivo. The
    ''' text key values are wrapped in single quotes to form SQL literals, while Progressivo goes in
    ''' unquoted. The 2 passed to SQLScrivi matches the last filled index of the key arrays.
    ''' </summary>
    Public Sub SalvaStato()

        Dim MSFields(10) As String
        Dim MsValori(10) As String
        Dim Stato As String

        If Trasparente = True Then
            Stato = "T"
        End If
        If Trasparente = False Then
            Stato = "V"
        End If
        MSFields(0) = "FUSER"
        MsValori(0) = "'" & User & "'"
        MSFields(1) = "FAPPLICAZ"
        MsValori(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        MSFields(2) = "FPROGR"
        MsValori(2) = Progressivo
        SQLScrivi("CFGPANEL0F", MSFields, MsValori, 2, User, VTIPOAPPLICAZIONE.Text, Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, Stato, Progressivo)

    End Sub
    ''' <summary>
    ''' Removes this form's CFGPANEL0F row using the same three-part key that SalvaStato writes.
    ''' </summary>
    Private Sub FORM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Dim MSFields(10) As String
        Dim MsValori(10) As String
        Dim Stato As String

        Stato = "C"
        MSFields(0) = "FUSER"
        MsValori(0) = "'" & User & "'"
        MSFields(1) = "FAPPLICAZ"
        MsValori(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        MSFields(2) = "FPROGR"
        MsValori(2) = Progressivo
        SQLCancella("CFGPANEL0F", MSFields, MsValori, 2)

    End Sub
    ''' <summary>
    ''' The first click remembers the current size, grows the form to 756x306 and shows the search
    ''' panel; the next click restores the remembered size and hides it. Refresh lets the form
    ''' repaint at its new size before the panel appears.
    ''' </summary>
    Private Sub BotCerca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BotCerca.Click
        Dim fSize As Size

        If BoxRicerca.Visible = True Then
            fSize = New Size(SalvaWidth, SalvaHeight)
            Me.Size = fSize
            BoxRicerca.Visible = False
        Else
            SalvaWidth = Me.Width
            SalvaHeight = Me.Height
            fSize = New Size(756, 306)
            Me.Size = fSize
            Me.Refresh()
            BoxRicerca.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Runs the search with the current filter values.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click

        CompilaSQL()


    End Sub

    ''' <summary>
    ''' Builds the filtered query from the search panel, closes the panel, redraws the chart, and
    ''' saves the query and the filter values to CFGPANEL0F.
    ''' </summary>
    Public Sub CompilaSQL()
        Dim StringaSql As String
        Dim Condizione As String = ""


        Dim ParametriSql As String
        Dim Strappo As String
        Dim orderby As String



        Dim clausole As String
        Dim xcampo() As String
        Dim nomecampo() As String
        Dim totalecampi As Integer = 14
        Dim xcondizione As Integer
        Dim elcampo As Integer
        Dim xx As Integer
        Dim X1 As Integer
        Dim xsql As String
        Dim maxLen As Integer
        Dim numcampi As Integer
        Dim indice As Integer
        Dim j As Integer
        Dim xcod As Integer
        Dim xdata1 As String
        Dim xdata2 As String
        Dim xdate As String
        Dim xdateStringa As String
        Dim xappo As String
        ReDim xcampo(totalecampi)
        ReDim nomecampo(totalecampi)

        Dim xAppoggio As String
        Dim xAppoggio1 As String
        Dim xAppoggio2 As String

        xdate = ""
        xdata1 = ""
        xdata2 = ""


        ' A single article code becomes a range from that code to itself, so CodParte1 "A10" with
        ' Codparte2 blank gives ACODICE between A10 and A10.
        If Trim((CodParte1.Text)) <> "" And Trim((Codparte2.Text)) = "" Then
            Codparte2.Text = CodParte1.Text

        End If
        ' A single client code likewise becomes the range from that client to itself.
        If Trim((VCodCli1.Text)) <> "" And Trim((VCodCli2.Text)) = "" Then
            VCodCli2.Text = VCodCli1.Text
        End If

        StringaSql = "Select STATV00F.SANNO,STATV00F.ACODICE,ARTICOLI0F.Adescrizione, "
        StringaSql = StringaSql & "SUM(STATV00F.Sval1) as Qta1 , SUM(STATV00F.Sval2) as Qta2, SUM(STATV00F.Sval3) as Qta3, SUM(STATV00F.Sval4) as Qta4, SUM(STATV00F.Sval5) as Qta5, SUM(STATV00F.Sval6) as Qta6, SUM(STATV00F.Sval7) as Qta7, SUM(STATV00F.Sval8) as Qta8, SUM(STATV00F.Sval9) as Qta9, SUM(STATV00F.Sval10) as Qta10, SUM(STATV00F.Sval11) as Qta11, SUM(STATV00F.Sval12) as Qta12 From ARTICOLI0F,STATV00F Where ARTICOLI0F.Acodice=STATV00F.ACODICE "



        If Vanno1.Text.Trim <> "" Then
            ' Apostrophes are doubled so that typed text stays inside the quoted SQL literal.
            StringaSql = StringaSql & "and (STATV00F.SANNO = '" & Replace(Vanno1.Text, "'", "''") & "' ) "

        End If

        ' This relies on VCodCli2 having been filled by the step above. Val reads the leading
        ' number and gives 0 for text that doesn't start with one, so "12A" becomes 12.
        If VCodCli2.Text.Trim <> "" Then
            StringaSql = StringaSql & "and (STATV00F.CCODICE >= " & Val(VCodCli1.Text) & " ) And (STATV00F.CCODICE <= " & Val(VCodCli2.Text) & " ) "
        End If
        If CodParte1.Text.Trim <> "" Then
            StringaSql = StringaSql & "and (STATV00F.ACODICE >= '" & Replace(CodParte1.Text, "'", "''") & "' ) And (STATV00F.ACODICE <= '" & Replace(Codparte2.Text, "'", "''") & "' ) "
        End If

        ' The panel is closed and the saved size restored before the query runs.
        Dim fSize As Size
        fSize = New Size(SalvaWidth, SalvaHeight)
        Me.Size = fSize
        BoxRicerca.Visible = False

        ' GROUP BY must come after every appended AND condition, so any new filter belongs above
        ' this line.
        StringaSql = StringaSql & "Group by STATV00F.Acodice,STATV00F.SANNO,ARTICOLI0F.Adescrizione"

        CompilaIstogramma(StringaSql)

        ' Kept so that other code can read the last query through VStringasql.
        VStringasql = StringaSql

        Dim MSFields(10) As String
        Dim MsValori(10) As String
        Dim XCampi(30) As String

        ' Every slot starts as a single space; the filter values then go into fixed positions 1
        ' and 3 to 6, and slot 2 stays blank.
        XCampi(0) = " "
        XCampi(1) = " "
        XCampi(2) = " "
        XCampi(3) = " "
        XCampi(4) = " "
        XCampi(5) = " "
        XCampi(6) = " "
        XCampi(7) = " "
        XCampi(8) = " "
        XCampi(9) = " "
        XCampi(10) = " "
        XCampi(11) = " "
        XCampi(12) = " "
        XCampi(13) = " "
        XCampi(14) = " "
        XCampi(15) = " "
        XCampi(16) = " "
        XCampi(17) = " "
        XCampi(18) = " "
        XCampi(19) = " "
        XCampi(20) = " "
        XCampi(21) = " "
        XCampi(22) = " "
        XCampi(23) = " "
        XCampi(24) = " "
        XCampi(25) = " "
        XCampi(26) = " "
        XCampi(27) = " "
        XCampi(28) = " "
        XCampi(29) = " "
        XCampi(30) = " "
        XCampi(1) = Vanno1.Text
        XCampi(2) = " "
        XCampi(3) = CodParte1.Text
        XCampi(4) = Codparte2.Text
        XCampi(5) = VCodCli1.Text
        XCampi(6) = VCodCli2.Text



        MSFields(0) = "FUSER"
        MsValori(0) = "'" & User & "'"
        MSFields(1) = "FAPPLICAZ"
        MsValori(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        MSFields(2) = "FPROGR"
        MsValori(2) = Progressivo
        ' Saves the filter values under the same three-part key that SalvaStato uses.
        SQLAggiornaStringasql("CFGPANEL0F", MSFields, MsValori, 2, XCampi, User, VTIPOAPPLICAZIONE.Text, Progressivo)

    End Sub

    ''' <summary>
    ''' Lists clients whose code begins with the text in VCodCli1 (LIKE 'text%'). The dialog writes
    ''' the chosen code back into VCodCli1 through fRicerca_RiceveParametri.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click


        Dim StringaSql As String
        StringaSql = "Select Ccodice,CragSoc1,CragSoc2 From CLIENTI0F Where (Ccodice Like '" & Replace(Trim(VCodCli1.Text), "'", "''") & "%' ) Order by Ccodice"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = StringaSql
        MyRicerca.VnomeCampo = Me.VCodCli1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Cliente S,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,A, ,S,150,400,400,0,0,0,0"
        ' ShowDialog blocks until the dialog closes, and the selection event fires while it is
        ' open.
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub


    ''' <summary>
    ''' Same lookup as Button3, but it fills VCodCli2, the upper client bound.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim StringaSql As String
        StringaSql = "Select Ccodice,CragSoc1,CragSoc2 From CLIENTI0F Where (Ccodice Like '" & Replace(Trim(VCodCli2.Text), "'", "''") & "%' ) Order by Ccodice"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = StringaSql
        MyRicerca.VnomeCampo = Me.VCodCli2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Cliente S,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,A, ,S,150,400,400,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub


    ''' <summary>
    ''' Lists articles whose code begins with CodParte1. When VCodCli1 is filled, the list is
    ''' limited to articles whose ACodiceFornitore equals that text.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim StringaSql As String
        If Trim(VCodCli1.Text) = "" Then
            StringaSql = "Select ARTICOLI0F.* From ARTICOLI0F Where (Acodice Like '" & Replace(Trim(CodParte1.Text), "'", "''") & "%' ) Order by ACODICE"
        Else
            StringaSql = "Select ARTICOLI0F.* From ARTICOLI0F Where (Acodice Like '" & Replace(Trim(CodParte1.Text), "'", "''") & "%' ) And (ACodiceFornitore = '" & Replace(Trim(VCodCli1.Text), "'", "''") & "' ) Order by ACODICE"
        End If

        MyRicercaArticoli = New MyRicercaArticoli.FricercaArticoli
        MyRicercaArticoli.VstringaSql = StringaSql
        MyRicercaArticoli.VnomeCampo = Me.CodParte1


        MyRicercaArticoli.VConnection = DBR


        MyRicercaArticoli.ShowDialog()

        MyRicercaArticoli.ListView1.Focus()
        MyRicercaArticoli.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the upper article bound Codparte2, and still limits by VCodCli1 when that box is
    ''' filled.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim StringaSql As String
        If Trim(VCodCli1.Text) = "" Then
            StringaSql = "Select ARTICOLI0F.* From ARTICOLI0F Where (Acodice Like '" & Replace(Trim(Codparte2.Text), "'", "''") & "%' ) Order by ACODICE"
        Else
            StringaSql = "Select ARTICOLI0F.* From ARTICOLI0F Where (Acodice Like '" & Replace(Trim(Codparte2.Text), "'", "''") & "%' ) And (ACodiceFornitore = '" & Replace(Trim(VCodCli1.Text), "'", "''") & "' ) Order by ACODICE"
        End If

        MyRicercaArticoli = New MyRicercaArticoli.FricercaArticoli
        MyRicercaArticoli.VstringaSql = StringaSql
        MyRicercaArticoli.VnomeCampo = Me.Codparte2


        MyRicercaArticoli.VConnection = DBR


        MyRicercaArticoli.ShowDialog()

        MyRicercaArticoli.ListView1.Focus()
        MyRicercaArticoli.Dispose()
    End Sub
    ''' <summary>
    ''' Exposes DBR, the connection every query and lookup dialog in this form uses.
    ''' </summary>
    Public Property VConnection() As ADODB.Connection
        Get
            Return DBR
        End Get

        Set(ByVal Value As ADODB.Connection)
            DBR = Value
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

    Public Property VStringasql() As String
        Get
            Return TStringaSql
        End Get

        Set(ByVal Value As String)
            TStringaSql = Value
        End Set
    End Property

    ''' <summary>
    ''' The field is an Integer while the property is a String, so VB converts on each get and set;
    ''' setting text that isn't numeric raises a conversion error.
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
            Me.Trasparente = Value
        End Set
    End Property
    ''' <summary>
    ''' The String value is converted to the Integer field, in the same way as Vprogr.
    ''' </summary>
    Public Property VSalvaWidth() As String
        Get
            Return SalvaWidth
        End Get
        Set(ByVal Value As String)
            Me.SalvaWidth = Value
        End Set
    End Property
    Public Property VSalvaHeight() As String
        Get
            Return SalvaHeight
        End Get
        Set(ByVal Value As String)
            Me.SalvaHeight = Value
        End Set
    End Property

    ''' <summary>
    ''' Fires on every position change, including each step of a drag, and each one writes the state
    ''' to the database.
    ''' </summary>
    Private Sub FormChartVendite_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        SalvaStato()
    End Sub
End Class
