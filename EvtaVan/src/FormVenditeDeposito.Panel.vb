' Builds a sales-by-deposit chart form: up to three deposits, each entered in its own box, are
' each loaded as a chart series. The form also holds a collapsible filter panel whose lookup
' buttons fill code and description boxes from database tables. Compilasql is the common entry
' point for the three chart buttons. It restores the size saved by ApriSelezioneDocumenti, clears
' both charts and rebuilds series and legend. The form saves its size, opacity and position
' through SalvaStato, and the mouse handlers on Chart1 share a drag start point and starting
' angles. On close it deletes its panel row keyed by user, application and Progressivo.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class FormVenditeDeposito
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds both charts for the deposits entered. The chart type picks which chart gets the
    ''' legend, and a blank type falls back to BAR3D. The first deposit box is normally checked by
    ''' the caller, but the second and third are optional and are skipped when blank.
    ''' </summary>
    Public Sub Compilasql(ByVal TipoGrafico As String)
        If TipoGrafico.Trim = "" Then
            TipoGrafico = "BAR3D"
        End If

        ' Restores the size saved when the filter panel was opened, so SalvaWidth and SalvaHeight
        ' must already hold real values. Hiding BoxRicerca here hands the space back to the
        ' charts.
        Dim S As New Size(SalvaWidth, SalvaHeight)
        Me.Size = S
        BoxRicerca.Visible = False
        ' The list of enabled document types is fetched into a shared field on each run, before
        ' any series is loaded.
        StringaTipiCausali = TipiCausaliAbilitate("VENDUTODEPOSITO")

        ' Both charts are cleared even though only one is drawn into, so series from an earlier
        ' chart type do not linger on the other chart.
        Chart1.Series.Clear()
        Chart2.Series.Clear()
        Chart1.Legends.Clear()
        Chart2.Legends.Clear()

        ' The splitter widens with each filled deposit, and the last filled box wins. For example,
        ' deposits 1 and 2 give 265, while only deposit 3 gives 367. DoEvents repaints the labels
        ' before the data load starts.
        If Vdeposito1.Text.Trim <> "" Then
            LabelAnno1.Text = Vdeposito1.Text.Trim
            SplitContainer1.SplitterDistance = 160
            Application.DoEvents()
        End If
        If Vdeposito2.Text.Trim <> "" Then
            LabelAnno2.Text = Vdeposito2.Text.Trim
            SplitContainer1.SplitterDistance = 265
            Application.DoEvents()
        End If
        If Vdeposito3.Text.Trim <> "" Then
            LabelAnno3.Text = Vdeposito3.Text.Trim
            SplitContainer1.SplitterDistance = 367
            Application.DoEvents()
        End If
        ' Each filled deposit becomes its own named series (Series1..Series3), so a blank second
        ' box leaves a gap in the numbering rather than shifting deposit 3 into Series2.
        If Vdeposito1.Text.Trim.Trim <> "" Then
            CaricaIstogramma(TipoGrafico, Vdeposito1.Text.Trim, "Series1")
            Application.DoEvents()
        End If
        If Vdeposito2.Text.Trim.Trim <> "" Then
            CaricaIstogramma(TipoGrafico, Vdeposito2.Text.Trim, "Series2")
            Application.DoEvents()
        End If
        If Vdeposito3.Text.Trim.Trim <> "" Then
            CaricaIstogramma(TipoGrafico, Vdeposito3.Text.Trim, "Series3")
            Application.DoEvents()
        End If


        ' The legend is built from custom items rather than from the series. Each item gets the
        ' fixed color used for that deposit slot and is added only when its box is filled.
        Dim LegendItem1 As New System.Windows.Forms.DataVisualization.Charting.LegendItem
        Dim LegendItem2 As New System.Windows.Forms.DataVisualization.Charting.LegendItem
        Dim LegendItem3 As New System.Windows.Forms.DataVisualization.Charting.LegendItem
        Dim Legend As New System.Windows.Forms.DataVisualization.Charting.Legend

        If Vdeposito1.Text.Trim <> "" Then
            LegendItem1.Color = Color.FromArgb(91, 156, 242)
            LegendItem1.Name = Vdeposito1.Text.Trim
            Legend.CustomItems.Add(LegendItem1)
            Application.DoEvents()
        End If
        If Vdeposito2.Text.Trim <> "" Then
            LegendItem2.Color = Color.FromArgb(252, 190, 91)
            LegendItem2.Name = Vdeposito2.Text.Trim
            Legend.CustomItems.Add(LegendItem2)
            Application.DoEvents()
        End If
        If Vdeposito3.Text.Trim <> "" Then
            LegendItem3.Color = Color.FromArgb(228, 90, 12)
            LegendItem3.Name = Vdeposito3.Text.Trim
            Legend.CustomItems.Add(LegendItem3)
            Application.DoEvents()
        End If

        Legend.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Legend.BackColor = Color.Transparent
        Legend.IsTextAutoFit = False
        Legend.Position.Auto = True
        Legend.BorderColor = Color.Black
        Legend.BorderWidth = 1
        Legend.BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
        Legend.ShadowOffset = 1

        ' Only BAR3D and 3DSPINE attach the legend to Chart1, and LINE attaches it to Chart2. Any
        ' other type string builds the legend but never shows it.
        Select Case TipoGrafico
            Case "BAR3D"
                Chart1.Legends.Add(Legend)
            Case "LINE"
                Chart2.Legends.Add(Legend)
            Case "3DSPINE"
                Chart1.Legends.Add(Legend)
        End Select
    End Sub

    ''' <summary>
    ''' Toggles the filter panel. Opening saves the current size first and then grows the form to
    ''' 789x561. Closing restores the saved size. Reversing that order would overwrite the saved
    ''' size with the enlarged one.
    ''' </summary>
    Public Sub ApriSelezioneDocumenti()
        If BoxRicerca.Visible = True Then
            Dim S As New Size(SalvaWidth, SalvaHeight)
            Me.Size = S
            BoxRicerca.Visible = False
            BnuovaRicerca.Visible = False
        Else
            SalvaWidth = Me.Width
            SalvaHeight = Me.Height
            Dim S As New Size(789, 561)
            Me.Size = S
            Me.Refresh()
            BoxRicerca.Visible = True
            BnuovaRicerca.Visible = True
            ' Opening clears only the description boxes. The code boxes, year and deposits keep
            ' their values, so the previous filter stays in place.
            VdesCli.Text = ""
            VDESCLASSE3.Text = ""
            VDESCLASSE2.Text = ""
            VDESCLASSE1.Text = ""
            VdesMArca.Text = ""
            VdesStagione.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' Fills the year list with the current year and the three before it. If the current year is
    ''' below 2020, the range runs up to 2020 instead.
    ''' </summary>
    Private Sub FormOrdiniVendite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        For Kann As Integer = Year(Today) - 3 To Math.Max(2020, Year(Today))
            VANNO.Items.Add(Kann)
        Next

        BapriChiudi.ToolTipText = "Minimizza finestra"
        Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        BotCerca.ToolTipText = "Parametri di Ricerca Dati"
        BotStampa.ToolTipText = "Stampa l' Istogramma"

        Chart1.Titles("Title1").Text = "Analisi Venduto per Deposito "

    End Sub

    ''' <summary>
    ''' Switches between a collapsed strip 62 pixels high at half opacity and a full 411-pixel-high
    ''' window. The width is kept, and the state is persisted after each change through SalvaStato.
    ''' </summary>
    Private Sub BapriChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BapriChiudi.Click

        If apri = True Then
            Dim S As New Size(Me.Width, 62)
            Me.Size = S

            apri = False
            BapriChiudi.Image = My.Resources.down
            Me.Opacity = 0.5
            Me.Trasparente = True
            SalvaStato()
            BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"

        Else
            Dim S As New Size(Me.Width, 411)
            Me.Size = S
            apri = True
            BapriChiudi.Image = My.Resources.up
            Me.Trasparente = False
            Me.Opacity = 1
            SalvaStato()
            BapriChiudi.ToolTipText = "Minimizza finestra"
        End If

    End Sub

    ''' <summary>
    ''' Toggles half opacity independently of the collapsed state. The Trasparente flag and the
    ''' tooltip always flip together, and the new state is persisted.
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
    ''' After a manual resize the splitter is reset to the width for the number of deposits filled,
    ''' using the same 160/265/367 steps as Compilasql, and the state is saved.
    ''' </summary>
    Private Sub FORM_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        SplitContainer1.SplitterDistance = 160
        If Vdeposito1.Text.Trim <> "" Then
            SplitContainer1.SplitterDistance = 160
        End If
        If Vdeposito2.Text.Trim <> "" Then
            SplitContainer1.SplitterDistance = 265
        End If
        If Vdeposito3.Text.Trim <> "" Then
            SplitContainer1.SplitterDistance = 367
        End If
        SalvaStato()
    End Sub

    ''' <summary>
    ''' Removes this form's saved panel row from CFGPANEL0F. The row is matched on user, application
    ''' type and progressive number. Text values are quoted with single quotes doubled, and
    ''' Progressivo is passed unquoted.
    ''' </summary>
    Private Sub FORM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim Campi(10) As String
        Dim Valori(10) As String
        Dim Filtro As String
        Dim NumParmWhere As Integer
        Filtro = "C"
        Campi(0) = "FUSER"
        Valori(0) = "'" & Replace([User], "'", "''") & "'"

        Campi(1) = "FAPPLICAZ"
        Valori(1) = "'" & Replace(Me.VTIPOAPPLICAZIONE.Text, "'", "''") & "'"

        Campi(2) = "FPROGR"
        Valori(2) = Progressivo

        NumParmWhere = 2

        SQLCancella("CFGPANEL0F", Campi, Valori, NumParmWhere)
    End Sub

    Private Sub BotCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCerca.Click
        ApriSelezioneDocumenti()
    End Sub

    Private Sub FormOrdiniVendite_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        SalvaStato()
    End Sub

    ''' <summary>
    ''' Each chart button checks for a year and the first deposit before drawing; an empty first
    ''' deposit stops drawing even when the second or third is filled.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If VANNO.Text.Trim = "" Then
            MsgBox("Attenzione Inserire l' Anno")
            Exit Sub
        End If
        If Vdeposito1.Text.Trim = "" Then
            MsgBox("Attenzione Inserire almeno un deposito")
            Exit Sub
        End If
        Compilasql("BAR3D")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If VANNO.Text.Trim = "" Then
            MsgBox("Attenzione Inserire l' Anno")
            Exit Sub
        End If
        If Vdeposito1.Text.Trim = "" Then
            MsgBox("Attenzione Inserire almeno un deposito")
            Exit Sub
        End If
        Compilasql("LINE")
    End Sub

    ''' <summary>
    ''' Same checks as the other chart buttons, then draws with the 3DSPINE type, which puts the
    ''' legend on Chart1.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If VANNO.Text.Trim = "" Then
            MsgBox("Attenzione Inserire l' Anno")
            Exit Sub
        End If
        If Vdeposito1.Text.Trim = "" Then
            MsgBox("Attenzione Inserire almeno un deposito")
            Exit Sub
        End If
        Compilasql("3DSPINE")
    End Sub

    ''' <summary>
    ''' Prints each visible chart in landscape with the print dialog shown. The loop keeps the last
    ''' printer resolution whose kind is High; if none exists, the printer default remains.
    ''' </summary>
    Private Sub BotStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotStampa.Click

        If Chart1.Visible = True Then
            Chart1.Printing.PrintDocument.DefaultPageSettings.Landscape = True
            For Each PrinterResolution As Printing.PrinterResolution In Chart1.Printing.PrintDocument.PrinterSettings.PrinterResolutions
                If PrinterResolution.Kind.ToString() = "High" Then
                    Chart1.Printing.PrintDocument.DefaultPageSettings.PrinterResolution = PrinterResolution
                End If
            Next
            Chart1.Printing.Print(True)
        End If

        If Chart2.Visible = True Then
            Chart2.Printing.PrintDocument.DefaultPageSettings.Landscape = True
            For Each PrinterResolution As Printing.PrinterResolution In Chart2.Printing.PrintDocument.PrinterSettings.PrinterResolutions
                If PrinterResolution.Kind.ToString() = "High" Then
                    Chart2.Printing.PrintDocument.DefaultPageSettings.PrinterResolution = PrinterResolution
                End If
            Next
            Chart2.Printing.Print(True)
        End If


    End Sub

    ''' <summary>
    ''' Pass-through properties onto fields the rest of the class reads. For example, DBR serves the
    ''' lookup dialogs, Progressivo keys the row deleted on close, and SalvaWidth/SalvaHeight are
    ''' what Compilasql restores.
    ''' </summary>
    Public Property VConnection() As ADODB.Connection
        Get
            Return DBR
        End Get

        Set(value As ADODB.Connection)
            DBR = value
        End Set
    End Property

    Public Property VConnection2() As ADODB.Connection
        Get
            Return DBR2
        End Get

        Set(value As ADODB.Connection)
            DBR2 = value
        End Set
    End Property

    Public Property VstringaSql() As String
        Get
            Return XStringaSql
        End Get

        Set(value As String)
            XStringaSql = value
        End Set
    End Property


    Public Property VTipoConnessione() As String
        Get
            Return TipoConnessione
        End Get

        Set(value As String)
            TipoConnessione = value
        End Set
    End Property
    Public Property Vprogr() As String
        Get
            Return Progressivo
        End Get

        Set(value As String)
            Progressivo = value
        End Set
    End Property

    Public Property VTrasparente() As Boolean
        Get
            Return Trasparente
        End Get

        Set(value As Boolean)
            Trasparente = value
        End Set
    End Property


    Public Property VSalvaWidth() As String
        Get
            Return SalvaWidth
        End Get

        Set(value As String)
            SalvaWidth = value
        End Set
    End Property

    Public Property VSalvaHeight() As String
        Get
            Return SalvaHeight
        End Get

        Set(value As String)
            SalvaHeight = value
        End Set
    End Property

    Public Property VTipoGrafico() As String
        Get
            Return PTipoGrafico
        End Get

        Set(value As String)
            PTipoGrafico = value
        End Set
    End Property


    ''' <summary>
    ''' Dragging turns the 3D view: horizontal movement changes rotation and vertical movement
    ''' changes inclination, one degree per pixel from the angles saved on mouse down. A drag counts
    ''' as active only while mouseDownPoint is not empty.
    ''' </summary>
    Private Sub Chart1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseMove

        If Not mouseDownPoint.IsEmpty Then


            Dim i As Integer
            Dim deltaX As Integer = mouseDownPoint.X - e.X
            Dim newRotation As Integer = origRotation
            i = 0
            ' Steps one degree at a time so the angle wraps inside the chart's allowed range of
            ' -180..180. For example, starting at 178 and dragging left 4 pixels gives 179, 180,
            ' then a wrap to -180 and steps to -179 and -178.
            Do While i <> deltaX
                If deltaX > 0 Then
                    If newRotation >= 180 Then
                        newRotation = -180
                    End If
                    newRotation = newRotation + 1
                Else
                    If newRotation <= -180 Then
                        newRotation = 180
                    End If
                    newRotation = newRotation - 1
                End If
                i = i + If(deltaX > 0, 1, -1)
            Loop

            Chart1.ChartAreas(0).Area3DStyle.Rotation = newRotation


            Dim deltaY As Integer = e.Y - mouseDownPoint.Y
            Dim newInclination As Integer = origInclination
            i = 0
            ' Inclination wraps the same way within -90..90. Starting at 89 with a drag of 3
            ' pixels down gives 90, then a wrap to -90 and a step to -89, ending at -88.
            Do While i <> deltaY
                If deltaY > 0 Then
                    If newInclination >= 90 Then
                        newInclination = -90
                    End If
                    newInclination = newInclination + 1
                Else
                    If newInclination <= -90 Then
                        newInclination = 90
                    End If
                    newInclination = newInclination - 1
                End If
                i = i + If(deltaY > 0, 1, -1)
            Loop

            Chart1.ChartAreas(0).Area3DStyle.Inclination = newInclination

            ' Invalidate plus Update forces an immediate repaint, so the chart follows the mouse
            ' during the drag instead of waiting for idle time.
            Chart1.Invalidate()
            Chart1.Update()
        End If

    End Sub

    ''' <summary>
    ''' Records where the drag started and the current angles, so each MouseMove computes from this
    ''' fixed origin rather than adding up small steps.
    ''' </summary>
    Private Sub Chart1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseDown
        mouseDownPoint = New Point(e.X, e.Y)
        origRotation = Chart1.ChartAreas(0).Area3DStyle.Rotation
        origInclination = Chart1.ChartAreas(0).Area3DStyle.Inclination
    End Sub

    ''' <summary>
    ''' Clearing the point ends the drag, and further mouse moves leave the view unchanged.
    ''' </summary>
    Private Sub Chart1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseUp
        Chart1.Cursor = Cursors.Hand
        mouseDownPoint = Point.Empty
    End Sub

    ''' <summary>
    ''' Opens a supplier lookup whose list narrows to names starting with the typed description.
    ''' Single quotes are doubled before being placed in the LIKE literal. The chosen code and name
    ''' are written back into VCodCli1 and VdesCli.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim VstringaSql As String = "SELECT FORNITORI.[cod fornitore], FORNITORI.[rag sociale fornitore], FORNITORI.[indirizzo fornitore]," & _
                                    " FORNITORI.cap, FORNITORI.città "
        VstringaSql = VstringaSql & " From FORNITORI "


        If Trim(VdesCli.Text.Trim) <> "" Then
            VstringaSql = VstringaSql & " Where (FORNITORI.[rag sociale fornitore] Like '" & Replace(Trim(VdesCli.Text), "'", "''") & "%' ) "
        End If
        VstringaSql = VstringaSql & " Order by FORNITORI.[rag sociale fornitore]"

        MyRicerca = New MyRicerca.FRicerca

        MyRicerca.VstringaSql = VstringaSql
        MyRicerca.VnomeCampo = VCodCli1
        MyRicerca.VnomeCampo2 = VdesCli
        MyRicerca.VConnection = DBR

        MyRicerca.Vparametri = "Codice Fornitore,S,Ragione Sociale,S,indirizzo,S,CAP ,S,Località ,S, ,A, ,S,100,400,400,100,200,0,0"

        MyRicerca.ShowDialog()

        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Article lookups use DB1 rather than DBR, and a blank query string is passed with only the
    ''' target code box set.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        MyRicercaArticoli = New MyRicercaArticoli.FricercaArticoli

        MyRicercaArticoli.VstringaSql = " "
        MyRicercaArticoli.VnomeCampo = CodParte1

        MyRicercaArticoli.VConnection = DB1

        MyRicercaArticoli.ShowDialog()

        MyRicercaArticoli.ListView1.Focus()

        MyRicercaArticoli.Dispose()
    End Sub
    ''' <summary>
    ''' Same article lookup as Button2, writing into the second article code box instead.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        MyRicercaArticoli = New MyRicercaArticoli.FricercaArticoli

        MyRicercaArticoli.VstringaSql = " "
        MyRicercaArticoli.VnomeCampo = Codparte2

        MyRicercaArticoli.VConnection = DB1

        MyRicercaArticoli.ShowDialog()

        MyRicercaArticoli.ListView1.Focus()

        MyRicercaArticoli.Dispose()
    End Sub

    ''' <summary>
    ''' Class 1 lookup skips rows whose code is a single space and optionally narrows by description
    ''' prefix.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim VstringaSql As String = "SELECT TabellaIperCategorie.CodIperCategoria, TabellaIperCategorie.IperCategoria "
        VstringaSql = VstringaSql & " FROM TabellaIperCategorie "
        VstringaSql = VstringaSql & " WHERE ((TabellaIperCategorie.CodIperCategoria) <> ' ') "
        If Trim(VDESCLASSE1.Text.Trim) <> "" Then
            VstringaSql = VstringaSql & " And (TabellaIperCategorie.IperCategoria Like '" & Replace(Trim(VDESCLASSE1.Text), "'", "''") & "%' ) "
        End If
        VstringaSql = VstringaSql & " Order by IperCategoria"

        MyRicerca = New MyRicerca.FRicerca

        MyRicerca.VstringaSql = VstringaSql
        MyRicerca.VnomeCampo = Vclasse1
        MyRicerca.VnomeCampo2 = VDESCLASSE1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Classe 1,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Class 2 lookup is narrowed by the chosen class 1 code when one is set. Choosing class 1
    ''' first therefore shortens this list.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim VstringaSql As String = "SELECT [X TABELLA MACROCATEGORIE].macrocategoria, [X TABELLA MACROCATEGORIE].DescMacro "
        VstringaSql = VstringaSql & " FROM [X TABELLA MACROCATEGORIE] "
        VstringaSql = VstringaSql & " WHERE (([X TABELLA MACROCATEGORIE].macrocategoria) <> ' ') "
        If Trim(VDESCLASSE2.Text.Trim) <> "" Then
            VstringaSql = VstringaSql & " And (([X TABELLA MACROCATEGORIE].DescMacro) Like '" & Replace(VDESCLASSE2.Text, "'", "''") & "%') "
        End If
        If Trim(Vclasse1.Text.Trim) <> "" Then
            VstringaSql = VstringaSql & " And (([X TABELLA MACROCATEGORIE].CodIperCategoria = '" & Replace(Trim(Vclasse1.Text), "'", "''") & "' )) "
        End If

        VstringaSql = VstringaSql & " Order by DescMacro"

        MyRicerca = New MyRicerca.FRicerca

        MyRicerca.VstringaSql = VstringaSql
        MyRicerca.VnomeCampo = Vclasse2
        MyRicerca.VnomeCampo2 = VDESCLASSE2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Classe 2,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Class 3 lookup is narrowed by the chosen class 2 code, which continues the chain started by
    ''' class 1, and the result is sorted by that parent code.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim VstringaSql As String = "SELECT [CATEGORIE MERCEOLOGICHE].[cod categoria], [CATEGORIE MERCEOLOGICHE].descrizione "
        VstringaSql = VstringaSql & " FROM [CATEGORIE MERCEOLOGICHE] "
        VstringaSql = VstringaSql & " WHERE (([CATEGORIE MERCEOLOGICHE].[cod categoria]) <> ' ') "
        If Trim(VDESCLASSE3.Text.Trim) <> "" Then
            VstringaSql = VstringaSql & " And (([CATEGORIE MERCEOLOGICHE].descrizione) Like '" & Replace(VDESCLASSE3.Text, "'", "''") & "%') "
        End If
        If Trim(Vclasse2.Text.Trim) <> "" Then
            VstringaSql = VstringaSql & " And (([CATEGORIE MERCEOLOGICHE].macrocategoria) = '" & Replace(Vclasse2.Text, "'", "''") & "') "
        End If

        VstringaSql = VstringaSql & " Order by macrocategoria"

        MyRicerca = New MyRicerca.FRicerca

        MyRicerca.VstringaSql = VstringaSql
        MyRicerca.VnomeCampo = Vclasse3
        MyRicerca.VnomeCampo2 = VDESCLASSE3
        MyRicerca.VConnection = DBR

        MyRicerca.Vparametri = "Codice Classe 3,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"

        MyRicerca.ShowDialog()

        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Brand lookup with an optional prefix filter on the brand name, writing the code and name
    ''' back to Vmarca and VdesMArca.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim VstringaSql As String = "SELECT MARCHE.[cod marca], MARCHE.marca "
        VstringaSql = VstringaSql & " FROM MARCHE "
        If Trim(VdesMArca.Text.Trim) <> "" Then
            VstringaSql = VstringaSql & " WHERE ((MARCHE.marca) Like '" & Replace(VdesMArca.Text, "'", "''") & "%') "
        End If
        VstringaSql = VstringaSql & " Order by marca"

        MyRicerca = New MyRicerca.FRicerca

        MyRicerca.VstringaSql = VstringaSql
        MyRicerca.VnomeCampo = Vmarca
        MyRicerca.VnomeCampo2 = VdesMArca
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Marca 1,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"

        MyRicerca.ShowDialog()

        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' The season boxes are filled from the settore table, optionally filtered by description
    ''' prefix.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim VstringaSql As String = "SELECT [X TABELLA SETTORE].settore, [X TABELLA SETTORE].SettoreDe "
        VstringaSql = VstringaSql & " FROM [X TABELLA SETTORE] "
        If Trim(VdesStagione.Text.Trim) <> "" Then
            VstringaSql = VstringaSql & " WHERE (([X TABELLA SETTORE].SettoreDe) Like '" & Replace(VdesStagione.Text, "'", "''") & "%') "
        End If
        VstringaSql = VstringaSql & " Order by SettoreDe"

        MyRicerca = New MyRicerca.FRicerca

        MyRicerca.VstringaSql = VstringaSql
        MyRicerca.VnomeCampo = Vstagione
        MyRicerca.VnomeCampo2 = VdesStagione
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Stagione,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"

        MyRicerca.ShowDialog()

        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Deposit lookup uses the deposit box's own text as the prefix filter and writes the chosen
    ''' value back into the same box. No description box is paired with it.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim VstringaSql As String = "SELECT TAbellaDepositi.IdDep, TAbellaDepositi.Deposito "
        VstringaSql = VstringaSql & " FROM TAbellaDepositi "
        If Trim(Vdeposito1.Text.Trim) <> "" Then
            VstringaSql = VstringaSql & " WHERE ((TAbellaDepositi.Deposito) Like '" & Replace(Vdeposito1.Text, "'", "''") & "%') "
        End If
        VstringaSql = VstringaSql & " Order by Deposito"

        MyRicerca = New MyRicerca.FRicerca

        MyRicerca.VstringaSql = VstringaSql
        MyRicerca.VnomeCampo = Vdeposito1

        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Deposito,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"

        MyRicerca.ShowDialog()

        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Same deposit lookup for the second slot.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim VstringaSql As String = "SELECT TAbellaDepositi.IdDep, TAbellaDepositi.Deposito "
        VstringaSql = VstringaSql & " FROM TAbellaDepositi "
        If Trim(Vdeposito2.Text.Trim) <> "" Then
            VstringaSql = VstringaSql & " WHERE ((TAbellaDepositi.Deposito) Like '" & Replace(Vdeposito2.Text, "'", "''") & "%') "
        End If
        VstringaSql = VstringaSql & " Order by Deposito"

        MyRicerca = New MyRicerca.FRicerca

        MyRicerca.VstringaSql = VstringaSql
        MyRicerca.VnomeCampo = Vdeposito2


        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Deposito,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"

        MyRicerca.ShowDialog()

        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Same deposit lookup for the third slot.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim VstringaSql As String = "SELECT TAbellaDepositi.IdDep, TAbellaDepositi.Deposito "
        VstringaSql = VstringaSql & " FROM TAbellaDepositi "
        If Trim(Vdeposito3.Text.Trim) <> "" Then
            VstringaSql = VstringaSql & " WHERE ((TAbellaDepositi.Deposito) Like '" & Replace(Vdeposito3.Text, "'", "''") & "%') "
        End If
        VstringaSql = VstringaSql & " Order by Deposito"

        MyRicerca = New MyRicerca.FRicerca

        MyRicerca.VstringaSql = VstringaSql
        MyRicerca.VnomeCampo = Vdeposito3

        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Deposito,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"

        MyRicerca.ShowDialog()

        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    Private Sub BnuovaRicerca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BnuovaRicerca.Click
        NuovaRicerca()
    End Sub

    ''' <summary>
    ''' Clears every filter box, including the year and all three deposits, so the chart buttons
    ''' then refuse to draw until both are entered again.
    ''' </summary>
    Public Sub NuovaRicerca()
        VdesCli.Text = ""
        VDESCLASSE3.Text = ""
        VDESCLASSE2.Text = ""
        VDESCLASSE1.Text = ""
        VdesMArca.Text = ""
        VdesStagione.Text = ""
        VANNO.Text = ""
        Vdata1.Text = ""
        Vdata2.Text = ""
        VCodCli1.Text = ""
        CodParte1.Text = ""
        Codparte2.Text = ""
        Vclasse3.Text = ""
        Vclasse2.Text = ""
        Vclasse1.Text = ""
        Vmarca.Text = ""
        Vstagione.Text = ""
        Vdeposito1.Text = ""
        Vdeposito2.Text = ""
        Vdeposito3.Text = ""

    End Sub

    ''' <summary>
    ''' Emptying a code box also clears its paired description. The description is not cleared when
    ''' the code is edited to a different value.
    ''' </summary>
    Private Sub VCodCli1_Leave(sender As Object, e As EventArgs) Handles VCodCli1.Leave
        If VCodCli1.Text.Trim = "" Then
            VdesCli.Text = ""
        End If
    End Sub

    Private Sub Vclasse3_Leave(sender As Object, e As EventArgs) Handles Vclasse3.Leave
        If Vclasse3.Text.Trim = "" Then
            VDESCLASSE3.Text = ""
        End If
    End Sub

    Private Sub Vclasse2_Leave(sender As Object, e As EventArgs) Handles Vclasse2.Leave
        If Vclasse2.Text.Trim = "" Then
            VDESCLASSE2.Text = ""
        End If
    End Sub

    Private Sub Vclasse1_Leave(sender As Object, e As EventArgs) Handles Vclasse1.Leave
        If Vclasse1.Text.Trim = "" Then
            VDESCLASSE1.Text = ""
        End If
    End Sub

End Class
