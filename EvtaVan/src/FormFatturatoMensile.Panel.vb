' Drives a monthly turnover chart window. The user opens a criteria panel, picks up to three years
' and filters through lookup dialogs, then a chart-type button calls Compilasql, which loads one
' series per filled year through CaricaIstogramma and attaches a hand-built legend to Chart1 or
' Chart2. SalvaWidth and SalvaHeight are shared: ApriSelezioneDocumenti stores the form size in
' them before enlarging the form for the panel, and Compilasql restores whatever size they hold.
' Moving, resizing, collapsing and the transparency toggle each end with a call to SalvaStato.
' Closing the form passes the user, application and Progressivo values to SQLCancella for
' CFGPANEL0F.
Imports Ricerca.My
Imports MyRicerca
Imports RicercaArticoli.My
Imports MyRicercaArticoli
Imports Super2d3dGraphLibrary
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing

Partial Public Class FormFatturatoMensile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the chart for the given type ("BAR3D", "LINE", "3DSPINE" or "PIE") from up to three
    ''' years read from VANNO, VANNO2 and VANNO3, of which only the first is required; an empty type
    ''' is treated as "BAR3D".
    ''' </summary>
    Public Sub Compilasql(ByVal TipoGrafico As String)

        If TipoGrafico.Trim = "" Then
            TipoGrafico = "BAR3D"
        End If

        ' <---------------------------------------------------------------------
        ' <------------------- Compilazione Stringa Sql
        ' <---------------------------------------------------------------------

        Dim VSize As System.Drawing.Size

        ' Returns the form to the size stored when the criteria panel was opened, and hides the
        ' panel so the chart area is visible again.
        VSize = New System.Drawing.Size(SalvaWidth, SalvaHeight)
        Me.Size = VSize

        BoxRicerca.Visible = False

        ' This check runs before the series are cleared, so a missing first year leaves the
        ' previous chart untouched.
        If VANNO.Text.Trim = "" Then
            MsgBox("Attenzione Inserire l' Anno")
            Exit Sub
        End If

        ' Both charts are emptied whatever the type, so switching between LINE, drawn on Chart2,
        ' and a Chart1 type does not leave old series on the chart not being drawn.
        Chart1.Series.Clear()
        Chart2.Series.Clear()
        ' The splitter widens with each filled year and the last filled slot wins: with only the
        ' first and third years set, the distance ends at 367, not 265. FORM_ResizeEnd reapplies
        ' the same values. DoEvents lets the form repaint before the next step.
        If VANNO.Text.Trim <> "" Then
            LabelAnno1.Text = VANNO.Text.Trim
            Me.SplitContainer1.SplitterDistance = 160
            Application.DoEvents()
        End If
        If VANNO2.Text.Trim <> "" Then
            LabelAnno2.Text = VANNO2.Text.Trim
            Me.SplitContainer1.SplitterDistance = 265
            Application.DoEvents()
        End If
        If VANNO3.Text.Trim.Trim <> "" Then
            LabelAnno3.Text = VANNO3.Text.Trim
            Me.SplitContainer1.SplitterDistance = 367
            Application.DoEvents()
        End If

        '---------------------- carica serie dati -------------------------------
        If VANNO.Text.Trim.Trim <> "" Then
            ' Each year slot always feeds the same series name, so a blank second year leaves
            ' "Series2" unloaded while the third year still goes to "Series3".
            CaricaIstogramma(TipoGrafico, VANNO.Text.Trim, "Series1")
            Application.DoEvents()
        End If
        If VANNO2.Text.Trim.Trim <> "" Then
            CaricaIstogramma(TipoGrafico, VANNO2.Text.Trim, "Series2")
            Application.DoEvents()
        End If
        If VANNO3.Text.Trim.Trim <> "" Then
            CaricaIstogramma(TipoGrafico, VANNO3.Text.Trim, "Series3")
            Application.DoEvents()
        End If

        '-------------- compila le Legende
        Chart1.Legends.Clear()
        ' Legends are removed from both charts so a rebuilt chart does not show the previous run's
        ' entries next to the new ones.
        Chart2.Legends.Clear()

        ' The legend is assembled from custom items rather than from the series: one item per
        ' filled year, each slot with its own fixed colour and the year text as its label.
        Dim Vitem1 As New LegendItem
        Dim Vitem2 As New LegendItem
        Dim Vitem3 As New LegendItem
        Dim Legenda As New Legend

        If VANNO.Text.Trim <> "" Then
            Vitem1.Color = Color.FromArgb(&H5B, &H9C, &HF2)
            Vitem1.Name = VANNO.Text.Trim
            Legenda.CustomItems.Add(Vitem1)
            Application.DoEvents()
        End If
        If VANNO2.Text.Trim <> "" Then
            Vitem2.Color = Color.FromArgb(&HFC, &HBE, &H5B)
            Vitem2.Name = VANNO2.Text.Trim
            Legenda.CustomItems.Add(Vitem2)
            Application.DoEvents()
        End If
        If VANNO3.Text.Trim.Trim <> "" Then
            Vitem3.Color = Color.FromArgb(&HE4, &H5A, &HC)
            Vitem3.Name = VANNO3.Text.Trim
            Legenda.CustomItems.Add(Vitem3)
            Application.DoEvents()
        End If

        ' Font, border and transparent background are set once here and apply to whichever chart
        ' receives the legend.
        Legenda.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Legenda.BackColor = Color.Transparent
        Legenda.IsTextAutoFit = False
        Legenda.Position.Auto = True
        Legenda.BorderColor = Color.Black
        Legenda.BorderWidth = 1
        Legenda.BorderDashStyle = ChartDashStyle.Solid
        Legenda.ShadowOffset = 1

        ' Only "LINE" puts the legend on Chart2; the other three listed types use Chart1. A type
        ' string outside these four gets no legend attached here.
        Select Case TipoGrafico
            Case "BAR3D"
                Chart1.Legends.Add(Legenda)
                Application.DoEvents()
            Case "LINE"
                Chart2.Legends.Add(Legenda)
                Application.DoEvents()
            Case "3DSPINE"
                Chart1.Legends.Add(Legenda)
                Application.DoEvents()
            Case "PIE"
                Chart1.Legends.Add(Legenda)
                Application.DoEvents()
        End Select

    End Sub

    ''' <summary>
    ''' Toggles the criteria panel. Closing restores the stored size and returns at once, skipping
    ''' the defaults below. Opening first saves the current size, then enlarges the form to 789 by
    ''' 547. Saving must come before the resize, otherwise the stored size would be the enlarged one
    ''' and Compilasql could not shrink the form back.
    ''' </summary>
    Public Sub ApriSelezioneDocumenti()

        Dim xsize As System.Drawing.Size

        If BoxRicerca.Visible = True Then
            XSize = New System.Drawing.Size(SalvaWidth, SalvaHeight)
            Me.Size = XSize
            Me.BoxRicerca.Visible = False
            Me.BNuovaRicerca.Visible = False
            Exit Sub
        Else
            SalvaWidth = Me.Width
            SalvaHeight = Me.Height
            XSize = New System.Drawing.Size(789, 547)
            Me.Size = XSize
            Me.Refresh()
            BoxRicerca.Visible = True
            BNuovaRicerca.Visible = True
        End If

        '------------------------------------------------------------------------
        ' per automatismo ANNO Corrente
        '------------------------------------------------------------------------
        If VANNO.Text.Trim = "" Then
            ' Year(Today) is an Integer assigned to Text, so VB converts it to the year's digits;
            ' only an empty first year is filled this way.
            VANNO.Text = Year(Today)
        End If

        BoxRicerca.Visible = True
        ' Only the description boxes are cleared and the matching code boxes keep their values. A
        ' blank description also means the next lookup starts unfiltered.
        VdesCli.Text = ""
        VDESCLASSE3.Text = ""
        VDESCLASSE2.Text = ""
        VDESCLASSE1.Text = ""
        VdesMArca.Text = ""
        VdesStagione.Text = ""

    End Sub

    ''' <summary>
    ''' Fills the three year lists with the same range, from three years before the current one up
    ''' to the later of 2020 and the current year. For a current year Y of 2020 or later that gives
    ''' Y-3 to Y, four entries; before 2020 the list runs on to 2020.
    ''' </summary>
    Private Sub FormOrdiniVendite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim I As Integer

        For I = Year(Today) - 3 To Math.Max(2020, Year(Today))
            VANNO.Items.Add(I)

            VANNO2.Items.Add(I)
            VANNO3.Items.Add(I)
        Next

        Chart1.Titles.Item("Title1").Text = "Analisi Fatturato Mensile"

        BapriChiudi.ToolTipText = "Minimizza finestra"
        Btrasparente.ToolTipText = "Rendi finestra Trasparente"

        BotCerca.ToolTipText = "Parametri di Ricerca Dati"
        BotStampa.ToolTipText = "Stampa l' Istogramma"

    End Sub

    ''' <summary>
    ''' apri records whether the window is expanded. Collapsing keeps the width, shrinks the height
    ''' to 62 and makes the form half transparent. Expanding sets the fixed height 411, not the
    ''' height before collapsing, with full opacity. Both paths call SalvaStato only after the flags
    ''' change, so it sees the updated values.
    ''' </summary>
    Private Sub BapriChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BapriChiudi.Click

        If apri = True Then
            Dim VSize As System.Drawing.Size

            VSize = New System.Drawing.Size(Me.Width, 62)
            Me.Size = VSize
            apri = False
            BapriChiudi.Image = My.Resources.down
            Me.Opacity = 0.5
            Me.Trasparente = True
            Me.SalvaStato()
            BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"
        Else
            Dim XSize As System.Drawing.Size
            XSize = New System.Drawing.Size(Me.Width, 411)
            Me.Size = XSize
            apri = True
            BapriChiudi.Image = My.Resources.up
            Me.Trasparente = False
            Me.Opacity = 1
            Me.SalvaStato()
            BapriChiudi.ToolTipText = "Minimizza finestra"
        End If
    End Sub

    ''' <summary>
    ''' Changes only opacity and the Trasparente flag, never the size, and keeps the tooltip
    ''' describing what the next click will do.
    ''' </summary>
    Private Sub Btrasparente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btrasparente.Click
        If Me.Trasparente = False Then
            Me.Opacity = 0.5
            Me.Trasparente = True
            Me.SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Visibile"
        Else
            Me.Trasparente = False
            Me.Opacity = 1
            Me.SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the splitter distances Compilasql uses, so after a resize the splitter sits at the
    ''' distance for the highest filled year slot, or at 160 when no year is filled.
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
        Me.SalvaStato()

    End Sub

    ''' <summary>
    ''' Identifies a CFGPANEL0F row by user, application and Progressivo. The two text values are
    ''' wrapped in single quotes, ready to appear as literals, while Progressivo is passed unquoted.
    ''' The last argument, 2, equals the highest index filled in both arrays.
    ''' </summary>
    Private Sub FORM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Dim VCampiDB0(10) As String
        Dim VValoriCampiDB0(10) As String
        Dim VmemPosizioneUlteriori As String

        VCampiDB0(0) = "FUSER"
        VValoriCampiDB0(0) = "'" & User & "'"
        VCampiDB0(1) = "FAPPLICAZ"
        VValoriCampiDB0(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        VCampiDB0(2) = "FPROGR"
        VValoriCampiDB0(2) = Me.Progressivo
        VmemPosizioneUlteriori = "C"
        SQLCancella("CFGPANEL0F", VCampiDB0, VValoriCampiDB0, 2)

    End Sub


    Private Sub BotCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCerca.Click
        ApriSelezioneDocumenti()
    End Sub

    ''' <summary>
    ''' Fires on every change of position, so SalvaStato runs repeatedly while the window is
    ''' dragged.
    ''' </summary>
    Private Sub FormOrdiniVendite_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Me.SalvaStato()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' The chart buttons differ only in the type string they pass; Button1, further down,
        ' requests "PIE".
        Compilasql("BAR3D")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Compilasql("LINE")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Compilasql("3DSPINE")
    End Sub

    Private Sub BotStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotStampa.Click

        ' Each visible chart is printed in landscape. The loop keeps the last resolution whose
        ' kind is High, if the printer lists one; otherwise the default resolution stays.
        ' Print(True) shows the print dialog before printing.
        If Chart1.Visible = True Then
            Chart1.Printing.PrintDocument.DefaultPageSettings.Landscape = True
            For Each resolution As PrinterResolution In Chart1.Printing.PrintDocument.PrinterSettings.PrinterResolutions
                If resolution.Kind.ToString = "High" Then
                    Chart1.Printing.PrintDocument.DefaultPageSettings.PrinterResolution = resolution
                End If
            Next
            Chart1.Printing.Print(True)
        End If

        ' Chart2 is handled the same way, so when both charts are visible two separate print runs
        ' start, each with its own dialog.
        If Chart2.Visible = True Then
            Chart2.Printing.PrintDocument.DefaultPageSettings.Landscape = True
            For Each resolution As PrinterResolution In Chart2.Printing.PrintDocument.PrinterSettings.PrinterResolutions
                If resolution.Kind.ToString = "High" Then
                    Chart2.Printing.PrintDocument.DefaultPageSettings.PrinterResolution = resolution
                End If
            Next
            Chart2.Printing.Print(True)
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Compilasql("PIE")
    End Sub

    ''' <summary>
    ''' These properties let the caller supply connections, SQL text, connection type, the
    ''' Progressivo key and saved window state before showing the form. DBR, set here, is the
    ''' connection the lookup buttons hand to the search form.
    ''' </summary>
    Public Property VConnection() As ADODB.Connection
        Get
            Return DBR
        End Get
        Set(ByVal value As ADODB.Connection)
            DBR = value
        End Set
    End Property
    Public Property VConnection2() As ADODB.Connection
        Get
            Return DBR2
        End Get
        Set(ByVal value As ADODB.Connection)
            DBR2 = value
        End Set
    End Property

    Public Property VstringaSql() As String
        Get
            Return XStringaSql
        End Get
        Set(ByVal value As String)
            XStringaSql = value
        End Set
    End Property
    Public Property VTipoConnessione() As String
        Get
            Return TipoConnessione
        End Get
        Set(ByVal value As String)
            TipoConnessione = value
        End Set
    End Property

    Public Property Vprogr() As String
        Get
            Return Me.Progressivo
        End Get
        Set(ByVal value As String)
            Me.Progressivo = value
        End Set
    End Property

    Public Property VTrasparente() As Boolean
        Get
            Return Me.Trasparente
        End Get
        Set(ByVal value As Boolean)
            Me.Trasparente = value
        End Set
    End Property

    ''' <summary>
    ''' Compilasql and ApriSelezioneDocumenti build a Size from the saved width and height, so
    ''' values set here decide the size the form returns to.
    ''' </summary>
    Public Property VSalvaWidth() As String
        Get
            Return Me.SalvaWidth
        End Get
        Set(ByVal value As String)
            Me.SalvaWidth = value
        End Set
    End Property

    Public Property VSalvaHeight() As String
        Get
            Return Me.SalvaHeight
        End Get
        Set(ByVal value As String)
            Me.SalvaHeight = value
        End Set
    End Property

    ''' <summary>
    ''' Dragging on Chart1 turns the 3D view. Horizontal movement changes Rotation and vertical
    ''' movement changes Inclination, one degree per pixel, both measured from the values captured
    ''' at MouseDown, so the view follows the total drag and does not build up per event. An empty
    ''' mouseDownPoint means no drag is in progress.
    ''' </summary>
    Private Sub Chart1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseMove
        If Not mouseDownPoint.IsEmpty Then
            Dim deltaX As Integer = mouseDownPoint.X - e.X
            Dim newRotation As Integer = origRotation
            Dim i As Integer = 0
            ' Steps one degree at a time so the value wraps: starting at 179 with deltaX 3 gives
            ' 180, then -179, then -178. Moving the mouse left makes deltaX positive and increases
            ' rotation; moving right wraps the other way, from -180 to 179.
            While i <> deltaX
                If deltaX > 0 Then
                    If newRotation >= 180 Then
                        newRotation = -180
                    End If
                    newRotation += 1
                Else
                    If newRotation <= -180 Then
                        newRotation = 180
                    End If
                    newRotation -= 1
                End If
                i += (If(deltaX > 0, 1, -1))
            End While
            ' Set Rotation
            Chart1.ChartAreas(0).Area3DStyle.Rotation = newRotation

            Dim deltaY As Integer = e.Y - mouseDownPoint.Y
            Dim newInclination As Integer = origInclination
            i = 0
            ' Vertical movement works the same way within -90 to 90. Moving down makes deltaY
            ' positive and raises inclination, so 89 with deltaY 2 gives 90, then -89.
            While i <> deltaY
                If deltaY > 0 Then
                    If newInclination >= 90 Then
                        newInclination = -90
                    End If
                    newInclination += 1
                Else
                    If newInclination <= -90 Then
                        newInclination = 90
                    End If
                    newInclination -= 1
                End If
                i += (If(deltaY > 0, 1, -1))
            End While
            ' Set Inclination
            Chart1.ChartAreas(0).Area3DStyle.Inclination = newInclination
            ' Invalidate marks the chart for repaint and Update paints it at once, so the view
            ' keeps up with the mouse during the drag.
            Chart1.Invalidate()
            Chart1.Update()
        End If
    End Sub

    Private Sub Chart1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseDown
        ' Captures the starting point and current angles; MouseMove measures every later position
        ' against these.
        mouseDownPoint = New Point(e.X, e.Y)
        origRotation = Chart1.ChartAreas(0).Area3DStyle.Rotation
        origInclination = Chart1.ChartAreas(0).Area3DStyle.Inclination
    End Sub

    Private Sub Chart1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseUp
        Chart1.Cursor = Cursors.Hand
        ' Resetting to Point.Empty ends the drag, so later moves without a button pressed leave
        ' the angles alone.
        mouseDownPoint = Point.Empty
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        Dim VSTRINGASQL As String

        ' Supplier lookup from FORNITORI, ordered by name. When VdesCli holds text, the list is
        ' narrowed to names starting with it. Doubling single quotes keeps a quote typed by the
        ' user inside the LIKE literal.
        VSTRINGASQL = "SELECT FORNITORI.[cod fornitore], FORNITORI.[rag sociale fornitore], FORNITORI.[indirizzo fornitore], FORNITORI.cap, FORNITORI.città "
        VSTRINGASQL = VSTRINGASQL & " From FORNITORI "
        If Trim(Me.VdesCli.Text.Trim) <> "" Then
            VSTRINGASQL = VSTRINGASQL & " Where (FORNITORI.[rag sociale fornitore] Like '" & Trim(Me.VdesCli.Text).Replace("'", "''") & "%' ) "
        End If
        VSTRINGASQL = VSTRINGASQL & " Order by FORNITORI.[rag sociale fornitore]"

        ' The search form gets the code box, the description box and the DBR connection.
        ' ShowDialog blocks until it closes, and Dispose is called because a form shown modally is
        ' not disposed when it closes.
        MyRicerca = New MyRicerca.FRicerca


        MyRicerca.VstringaSql = VSTRINGASQL
        MyRicerca.VnomeCampo = Me.VCodCli1
        MyRicerca.VnomeCampo2 = Me.VdesCli
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Fornitore,S,Ragione Sociale,S,indirizzo,S,CAP ,S,Località ,S, ,A, ,S,100,400,400,100,200,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' The article lookups for the two part-code boxes pass a blank SQL string and the DB1
        ' connection instead of DBR, and hand over only one box, with no description box.
        MyRicercaArticoli = New MyRicercaArticoli.FricercaArticoli

        MyRicercaArticoli.VstringaSql = " "
        MyRicercaArticoli.VnomeCampo = Me.CodParte1
        MyRicercaArticoli.VConnection = DB1
        MyRicercaArticoli.ShowDialog()
        MyRicercaArticoli.ListView1.Focus()
        MyRicercaArticoli.Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        MyRicercaArticoli = New MyRicercaArticoli.FricercaArticoli

        MyRicercaArticoli.VstringaSql = " "
        MyRicercaArticoli.VnomeCampo = Me.Codparte2
        MyRicercaArticoli.VConnection = DB1
        MyRicercaArticoli.ShowDialog()
        MyRicercaArticoli.ListView1.Focus()
        MyRicercaArticoli.Dispose()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        ' ricerca Classe 1 

        Dim VSTRINGASQL As String

        ' The Class 1 lookup excludes rows whose code is a single space and, when text is typed,
        ' filters by description prefix.
        VSTRINGASQL = "SELECT TabellaIperCategorie.CodIperCategoria, TabellaIperCategorie.IperCategoria "
        VSTRINGASQL = VSTRINGASQL & " FROM TabellaIperCategorie "
        VSTRINGASQL = VSTRINGASQL & " WHERE ((TabellaIperCategorie.CodIperCategoria) <> ' ') "
        If Trim(Me.VDESCLASSE1.Text.Trim) <> "" Then
            VSTRINGASQL = VSTRINGASQL & " And (TabellaIperCategorie.IperCategoria Like '" & Trim(Me.VDESCLASSE1.Text).Replace("'", "''") & "%' ) "
        End If
        VSTRINGASQL = VSTRINGASQL & " Order by IperCategoria"


        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = VSTRINGASQL
        MyRicerca.VnomeCampo = Me.Vclasse1
        MyRicerca.VnomeCampo2 = Me.VDESCLASSE1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Classe 1,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' ricerca Classe 2

        Dim VSTRINGASQL As String

        ' The Class 2 lookup depends on class 1: when a class 1 code is set, only categories under
        ' it are listed, so choosing class 1 first narrows this list.
        VSTRINGASQL = "SELECT [X TABELLA MACROCATEGORIE].macrocategoria, [X TABELLA MACROCATEGORIE].DescMacro "
        VSTRINGASQL = VSTRINGASQL & " FROM [X TABELLA MACROCATEGORIE] "
        VSTRINGASQL = VSTRINGASQL & " WHERE (([X TABELLA MACROCATEGORIE].macrocategoria) <> ' ') "
        If Trim(Me.VDESCLASSE2.Text.Trim) <> "" Then
            VSTRINGASQL = VSTRINGASQL & " And (([X TABELLA MACROCATEGORIE].DescMacro) Like '" & Me.VDESCLASSE2.Text.Replace("'", "''") & "%') "
        End If
        If Trim(Me.Vclasse1.Text.Trim) <> "" Then
            VSTRINGASQL = VSTRINGASQL & " And (([X TABELLA MACROCATEGORIE].CodIperCategoria = '" & Trim(Me.Vclasse1.Text).Replace("'", "''") & "' )) "
        End If
        VSTRINGASQL = VSTRINGASQL & " Order by DescMacro"


        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = VSTRINGASQL
        MyRicerca.VnomeCampo = Me.Vclasse2
        MyRicerca.VnomeCampo2 = Me.VDESCLASSE2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Classe 2,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        ' ricerca Classe 3 Categorie Merceologiche

        Dim VSTRINGASQL As String

        ' The Class 3 lookup depends on the class 2 code in the same way, but its list is ordered
        ' by the class 2 column rather than by description.
        VSTRINGASQL = "SELECT [CATEGORIE MERCEOLOGICHE].[cod categoria], [CATEGORIE MERCEOLOGICHE].descrizione "
        VSTRINGASQL = VSTRINGASQL & " FROM [CATEGORIE MERCEOLOGICHE] "
        VSTRINGASQL = VSTRINGASQL & " WHERE (([CATEGORIE MERCEOLOGICHE].[cod categoria]) <> ' ') "
        If Trim(Me.VDESCLASSE3.Text.Trim) <> "" Then
            VSTRINGASQL = VSTRINGASQL & " And (([CATEGORIE MERCEOLOGICHE].descrizione) Like '" & Me.VDESCLASSE3.Text.Replace("'", "''") & "%') "
        End If
        If Trim(Me.Vclasse2.Text.Trim) <> "" Then
            VSTRINGASQL = VSTRINGASQL & " And (([CATEGORIE MERCEOLOGICHE].macrocategoria) = '" & Me.Vclasse2.Text.Replace("'", "''") & "') "
        End If
        VSTRINGASQL = VSTRINGASQL & " Order by macrocategoria"

        MyRicerca = New MyRicerca.FRicerca

        MyRicerca.VstringaSql = VSTRINGASQL
        MyRicerca.VnomeCampo = Me.Vclasse3
        MyRicerca.VnomeCampo2 = Me.VDESCLASSE3
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Classe 3,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        ' ricerca Marca
        Dim VSTRINGASQL As String

        ' The brand, season and warehouse lookups have no base WHERE clause, so the prefix filter,
        ' when present, opens the WHERE itself; with an empty description the whole table is
        ' listed.
        VSTRINGASQL = "SELECT MARCHE.[cod marca], MARCHE.marca "
        VSTRINGASQL = VSTRINGASQL & " FROM MARCHE "
        If Trim(Me.VdesMArca.Text.Trim) <> "" Then
            VSTRINGASQL = VSTRINGASQL & " WHERE ((MARCHE.marca) Like '" & Me.VdesMArca.Text.Replace("'", "''") & "%') "
        End If
        VSTRINGASQL = VSTRINGASQL & " Order by marca"

        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = VSTRINGASQL
        MyRicerca.VnomeCampo = Me.Vmarca
        MyRicerca.VnomeCampo2 = Me.VdesMArca
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Marca 1,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        ' ricerca Stastione

        Dim VSTRINGASQL As String

        VSTRINGASQL = "SELECT [X TABELLA SETTORE].settore, [X TABELLA SETTORE].SettoreDe "
        VSTRINGASQL = VSTRINGASQL & " FROM [X TABELLA SETTORE] "
        If Trim(Me.VdesStagione.Text.Trim) <> "" Then
            VSTRINGASQL = VSTRINGASQL & " WHERE (([X TABELLA SETTORE].SettoreDe) Like '" & Me.VdesStagione.Text.Replace("'", "''") & "%') "
        End If
        VSTRINGASQL = VSTRINGASQL & " Order by SettoreDe"

        MyRicerca = New MyRicerca.FRicerca

        MyRicerca.VstringaSql = VSTRINGASQL
        MyRicerca.VnomeCampo = Me.Vstagione
        MyRicerca.VnomeCampo2 = Me.VdesStagione
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Stagione,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        ' ricerca Deposito

        Dim VSTRINGASQL As String

        ' VdesDeposito is not among the descriptions cleared when the criteria panel opens, so a
        ' typed warehouse prefix carries over to the next lookup.
        VSTRINGASQL = "SELECT TAbellaDepositi.IdDep, TAbellaDepositi.Deposito "
        VSTRINGASQL = VSTRINGASQL & " FROM TAbellaDepositi "
        If Trim(Me.VdesDeposito.Text.Trim) <> "" Then
            VSTRINGASQL = VSTRINGASQL & " WHERE ((TAbellaDepositi.Deposito) Like '" & Me.VdesDeposito.Text.Replace("'", "''") & "%') "
        End If
        VSTRINGASQL = VSTRINGASQL & " Order by Deposito"

        MyRicerca = New MyRicerca.FRicerca

        MyRicerca.VstringaSql = VSTRINGASQL
        MyRicerca.VnomeCampo = Me.Vdeposito
        MyRicerca.VnomeCampo2 = Me.VdesDeposito
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Deposito,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    Private Sub BNuovaRicerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNuovaRicerca.Click
        NuovaRicerca()

    End Sub

    ''' <summary>
    ''' Clears every criterion, years and dates included, so the next Compilasql stops at the
    ''' missing-year message until a first year is chosen again.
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
        Me.Vdata1.Text = ""
        Me.Vdata2.Text = ""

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
    ''' Emptying a code box also blanks its description, so a description does not linger after its
    ''' code has been removed; the other code boxes below follow the same rule.
    ''' </summary>
    Private Sub VCodCli1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VCodCli1.Leave
        If VCodCli1.Text.Trim = "" Then
            Me.VdesCli.Text = ""
        End If
    End Sub

    Private Sub Vclasse3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vclasse3.Leave
        If Vclasse3.Text.Trim = "" Then
            Me.VDESCLASSE3.Text = ""
        End If

    End Sub

    Private Sub Vclasse2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vclasse2.Leave
        If Vclasse2.Text.Trim = "" Then
            Me.VDESCLASSE2.Text = ""
        End If

    End Sub
    Private Sub Vclasse1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vclasse1.Leave
        If Vclasse1.Text.Trim = "" Then
            Me.VDESCLASSE1.Text = ""
        End If

    End Sub
    Private Sub Vmarca_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vmarca.Leave
        If Vmarca.Text.Trim = "" Then
            Me.VdesMArca.Text = ""
        End If

    End Sub
    Private Sub Vstagione_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vstagione.Leave
        If Vstagione.Text.Trim = "" Then
            Me.VdesStagione.Text = ""
        End If

    End Sub
    Private Sub Vdeposito_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Vdeposito.Leave
        If Vdeposito.Text.Trim = "" Then
            Me.VdesDeposito.Text = ""
        End If

    End Sub

End Class
