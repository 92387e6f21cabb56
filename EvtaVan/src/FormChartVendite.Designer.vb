<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormChartVendite
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormChartVendite))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.BoxRicerca = New System.Windows.Forms.GroupBox()
        Me.Vanno1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CodParte1 = New System.Windows.Forms.TextBox()
        Me.Codparte2 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.VCodCli2 = New System.Windows.Forms.TextBox()
        Me.VCodCli1 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.VTIPOAPPLICAZIONE = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Super2d3dGraph1 = New Super2d3dGraphLibrary.Super2d3dGraph()
        Me.BapriChiudi = New System.Windows.Forms.ToolStripButton()
        Me.Btrasparente = New System.Windows.Forms.ToolStripButton()
        Me.BotCerca = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripContainer1.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.BoxRicerca.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.BottomToolStripPanel
        '
        Me.ToolStripContainer1.BottomToolStripPanel.Controls.Add(Me.StatusStrip2)
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.BoxRicerca)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Super2d3dGraph1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(748, 234)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(748, 281)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'StatusStrip2
        '
        Me.StatusStrip2.AutoSize = False
        Me.StatusStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(748, 22)
        Me.StatusStrip2.TabIndex = 2
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'BoxRicerca
        '
        Me.BoxRicerca.Controls.Add(Me.Vanno1)
        Me.BoxRicerca.Controls.Add(Me.Label1)
        Me.BoxRicerca.Controls.Add(Me.Label2)
        Me.BoxRicerca.Controls.Add(Me.CodParte1)
        Me.BoxRicerca.Controls.Add(Me.Codparte2)
        Me.BoxRicerca.Controls.Add(Me.Button1)
        Me.BoxRicerca.Controls.Add(Me.Button2)
        Me.BoxRicerca.Controls.Add(Me.Label3)
        Me.BoxRicerca.Controls.Add(Me.Label4)
        Me.BoxRicerca.Controls.Add(Me.VCodCli2)
        Me.BoxRicerca.Controls.Add(Me.VCodCli1)
        Me.BoxRicerca.Controls.Add(Me.Button3)
        Me.BoxRicerca.Controls.Add(Me.Button4)
        Me.BoxRicerca.Controls.Add(Me.Button5)
        Me.BoxRicerca.Controls.Add(Me.Label5)
        Me.BoxRicerca.Controls.Add(Me.Label6)
        Me.BoxRicerca.Controls.Add(Me.Label8)
        Me.BoxRicerca.Location = New System.Drawing.Point(0, 0)
        Me.BoxRicerca.Name = "BoxRicerca"
        Me.BoxRicerca.Size = New System.Drawing.Size(744, 232)
        Me.BoxRicerca.TabIndex = 346
        Me.BoxRicerca.TabStop = False
        Me.BoxRicerca.Text = "Opzioni di Ricerca"
        Me.BoxRicerca.Visible = False
        '
        'Vanno1
        '
        Me.Vanno1.Location = New System.Drawing.Point(144, 56)
        Me.Vanno1.Name = "Vanno1"
        Me.Vanno1.Size = New System.Drawing.Size(56, 20)
        Me.Vanno1.TabIndex = 425
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FloralWhite
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(129, 21)
        Me.Label1.TabIndex = 423
        Me.Label1.Text = " Cod. Articolo "
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FloralWhite
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(408, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(129, 21)
        Me.Label2.TabIndex = 424
        Me.Label2.Text = " Cod. Articolo "
        '
        'CodParte1
        '
        Me.CodParte1.AcceptsReturn = True
        Me.CodParte1.BackColor = System.Drawing.SystemColors.Window
        Me.CodParte1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CodParte1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CodParte1.Location = New System.Drawing.Point(144, 120)
        Me.CodParte1.MaxLength = 15
        Me.CodParte1.Name = "CodParte1"
        Me.CodParte1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodParte1.Size = New System.Drawing.Size(169, 20)
        Me.CodParte1.TabIndex = 419
        '
        'Codparte2
        '
        Me.Codparte2.AcceptsReturn = True
        Me.Codparte2.BackColor = System.Drawing.SystemColors.Window
        Me.Codparte2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Codparte2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Codparte2.Location = New System.Drawing.Point(544, 120)
        Me.Codparte2.MaxLength = 15
        Me.Codparte2.Name = "Codparte2"
        Me.Codparte2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Codparte2.Size = New System.Drawing.Size(169, 20)
        Me.Codparte2.TabIndex = 421
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(312, 120)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(25, 21)
        Me.Button1.TabIndex = 420
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(712, 120)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(25, 21)
        Me.Button2.TabIndex = 422
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FloralWhite
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(129, 21)
        Me.Label3.TabIndex = 415
        Me.Label3.Text = " Cod. Cliente"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FloralWhite
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(408, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(129, 21)
        Me.Label4.TabIndex = 416
        Me.Label4.Text = " Cod. Cliente"
        '
        'VCodCli2
        '
        Me.VCodCli2.AcceptsReturn = True
        Me.VCodCli2.BackColor = System.Drawing.SystemColors.Window
        Me.VCodCli2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VCodCli2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VCodCli2.Location = New System.Drawing.Point(544, 88)
        Me.VCodCli2.MaxLength = 10
        Me.VCodCli2.Name = "VCodCli2"
        Me.VCodCli2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VCodCli2.Size = New System.Drawing.Size(81, 20)
        Me.VCodCli2.TabIndex = 413
        '
        'VCodCli1
        '
        Me.VCodCli1.AcceptsReturn = True
        Me.VCodCli1.BackColor = System.Drawing.SystemColors.Window
        Me.VCodCli1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VCodCli1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VCodCli1.Location = New System.Drawing.Point(144, 88)
        Me.VCodCli1.MaxLength = 10
        Me.VCodCli1.Name = "VCodCli1"
        Me.VCodCli1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VCodCli1.Size = New System.Drawing.Size(81, 20)
        Me.VCodCli1.TabIndex = 411
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(224, 88)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(25, 21)
        Me.Button3.TabIndex = 412
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Location = New System.Drawing.Point(624, 88)
        Me.Button4.Name = "Button4"
        Me.Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button4.Size = New System.Drawing.Size(25, 21)
        Me.Button4.TabIndex = 414
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.MistyRose
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(129, 21)
        Me.Label5.TabIndex = 397
        Me.Label5.Text = " Limite Inferiore"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FloralWhite
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(129, 21)
        Me.Label6.TabIndex = 391
        Me.Label6.Text = " Anno"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.MistyRose
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(408, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(129, 21)
        Me.Label8.TabIndex = 398
        Me.Label8.Text = " Limite Superiore"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BapriChiudi, Me.ToolStripSeparator1, Me.Btrasparente, Me.ToolStripSeparator3, Me.BotCerca, Me.ToolStripSeparator2})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(99, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'VTIPOAPPLICAZIONE
        '
        Me.VTIPOAPPLICAZIONE.AutoSize = True
        Me.VTIPOAPPLICAZIONE.Location = New System.Drawing.Point(128, 168)
        Me.VTIPOAPPLICAZIONE.Name = "VTIPOAPPLICAZIONE"
        Me.VTIPOAPPLICAZIONE.Size = New System.Drawing.Size(0, 13)
        Me.VTIPOAPPLICAZIONE.TabIndex = 0
        '
        'FolderBrowserDialog
        '
        Me.FolderBrowserDialog.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'Button5
        '
        Me.Button5.Image = My.Resources.Resources.ricerca
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(8, 160)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(96, 56)
        Me.Button5.TabIndex = 401
        Me.Button5.Text = "Cerca "
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Super2d3dGraph1
        '
        Me.Super2d3dGraph1.AutoRefresh = False
        Me.Super2d3dGraph1.BackStyle = Super2d3dGraphLibrary.STYLEBACKGROUND.[SINGLECOLOR]
        Me.Super2d3dGraph1.BorderColor = System.Drawing.SystemColors.Control
        Me.Super2d3dGraph1.BubbleMaxRadius = 100
        Me.Super2d3dGraph1.BuiltinDialogAllowed = True
        Me.Super2d3dGraph1.BuiltinDialogLanguage = Super2d3dGraphLibrary.LANGUAGE.ENGLISH
        Me.Super2d3dGraph1.Calculation = Super2d3dGraphLibrary.CALCULATION.SUBTOTAL
        Me.Super2d3dGraph1.CastShadows = True
        Me.Super2d3dGraph1.ChartInnerRectangle = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.Super2d3dGraph1.CompositeMode = False
        Me.Super2d3dGraph1.DataTableBackColor = System.Drawing.Color.White
        Me.Super2d3dGraph1.DataTableColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.DataTableFont = New System.Drawing.Font("Arial", 12.0!)
        Me.Super2d3dGraph1.DataTableText = "Data Table"
        Me.Super2d3dGraph1.Depth = 30
        Me.Super2d3dGraph1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Super2d3dGraph1.GanttSetToday = New Date(2008, 5, 8, 21, 56, 5, 230)
        Me.Super2d3dGraph1.GanttSetTodayLabel = "Today"
        Me.Super2d3dGraph1.GaugeBackStyle = Nothing
        Me.Super2d3dGraph1.GaugeBigTickStyle = Nothing
        Me.Super2d3dGraph1.GaugeBorderStyle = Nothing
        Me.Super2d3dGraph1.GaugeCentralCircleBackStyle = Nothing
        Me.Super2d3dGraph1.GaugeCentralCircleBorderStyle = Nothing
        Me.Super2d3dGraph1.GaugeCentralCircleRadius = Nothing
        Me.Super2d3dGraph1.GaugeMarginFactor = 0.1!
        Me.Super2d3dGraph1.GaugeNeedleStyle = Nothing
        Me.Super2d3dGraph1.GaugeSmallTickStyle = Nothing
        Me.Super2d3dGraph1.GridBackgroundImage = Nothing
        Me.Super2d3dGraph1.GridBackgroundImageTransparency = 0
        Me.Super2d3dGraph1.HoleSize = 40
        Me.Super2d3dGraph1.HotSpotBackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Super2d3dGraph1.HotSpotColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Super2d3dGraph1.HotSpotDateTimeFormat = "d"
        Me.Super2d3dGraph1.HotSpotNumericFormat = "N"
        Me.Super2d3dGraph1.HotSpotsEnabled = True
        Me.Super2d3dGraph1.HotSpotShowCross = False
        Me.Super2d3dGraph1.HotSpotTooltips = Nothing
        Me.Super2d3dGraph1.Image = CType(resources.GetObject("Super2d3dGraph1.Image"), System.Drawing.Bitmap)
        Me.Super2d3dGraph1.ItemColors = Nothing
        Me.Super2d3dGraph1.ItemsHighlight = Nothing
        Me.Super2d3dGraph1.ItemsLegend = Nothing
        Me.Super2d3dGraph1.LegendAlignment = Super2d3dGraphLibrary.STYLEALIGNMENT.ALIGNMENT_TOP
        Me.Super2d3dGraph1.LegendBackColor = System.Drawing.Color.White
        Me.Super2d3dGraph1.LegendColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.LegendFont = New System.Drawing.Font("Arial", 12.0!)
        Me.Super2d3dGraph1.LegendText = "Legend"
        Me.Super2d3dGraph1.LicenseeIdentifier = "YOUR-LICENSEE-ID"
        Me.Super2d3dGraph1.Location = New System.Drawing.Point(0, 0)
        Me.Super2d3dGraph1.MarginBottom = 20
        Me.Super2d3dGraph1.MarginLeft = 20
        Me.Super2d3dGraph1.MarginRight = 20
        Me.Super2d3dGraph1.MarginTop = 20
        Me.Super2d3dGraph1.MarkHighest = False
        Me.Super2d3dGraph1.MarkLowest = False
        Me.Super2d3dGraph1.Name = "Super2d3dGraph1"
        Me.Super2d3dGraph1.PointSize = 4
        Me.Super2d3dGraph1.PointStyle = Super2d3dGraphLibrary.STYLEPOINT.ELLIPSE
        Me.Super2d3dGraph1.Quality = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        Me.Super2d3dGraph1.Resolution = 72
        Me.Super2d3dGraph1.Series = Nothing
        Me.Super2d3dGraph1.SeriesBorderStyle = Nothing
        Me.Super2d3dGraph1.SeriesColor = Nothing
        Me.Super2d3dGraph1.SeriesFillStyle = Nothing
        Me.Super2d3dGraph1.SeriesLegend = Nothing
        Me.Super2d3dGraph1.SeriesLineStyle = Nothing
        Me.Super2d3dGraph1.SeriesPictures = Nothing
        Me.Super2d3dGraph1.ShadowColored = False
        Me.Super2d3dGraph1.ShadowOffset = 5
        Me.Super2d3dGraph1.ShadowSmooth = True
        Me.Super2d3dGraph1.ShowDataTable = True
        Me.Super2d3dGraph1.ShowDividerX = False
        Me.Super2d3dGraph1.ShowItemsLegend = False
        Me.Super2d3dGraph1.ShowLegend = True
        Me.Super2d3dGraph1.ShowLegendInDataTable = True
        Me.Super2d3dGraph1.ShowPoints = True
        Me.Super2d3dGraph1.ShowSolidColors = False
        Me.Super2d3dGraph1.ShowSurface = True
        Me.Super2d3dGraph1.ShowValues = True
        Me.Super2d3dGraph1.ShowValuesMax = 1.7976931348623157E+308R
        Me.Super2d3dGraph1.ShowValuesMin = -1.7976931348623157E+308R
        Me.Super2d3dGraph1.ShowXAxis = False
        Me.Super2d3dGraph1.Size = New System.Drawing.Size(748, 234)
        Me.Super2d3dGraph1.SlantX = 30.0!
        Me.Super2d3dGraph1.SlantY = 30.0!
        Me.Super2d3dGraph1.Style = Super2d3dGraphLibrary.STYLE2D3D.A2D
        Me.Super2d3dGraph1.TabIndex = 9
        Me.Super2d3dGraph1.Thickness = 30
        Me.Super2d3dGraph1.Title = "Title"
        Me.Super2d3dGraph1.TitleColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.TitleFont = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Super2d3dGraph1.ValuesAlignment = System.Drawing.StringAlignment.Far
        Me.Super2d3dGraph1.ValuesBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Super2d3dGraph1.ValuesColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.ValuesFont = New System.Drawing.Font("Arial", 12.0!)
        Me.Super2d3dGraph1.ValuesFormat = "N"
        Me.Super2d3dGraph1.ValuesLocationStyle = Super2d3dGraphLibrary.STYLECAPTIONLOCATION.IN_OUTSIDE
        Me.Super2d3dGraph1.ValuesStyle = Super2d3dGraphLibrary.STYLECAPTION.SHOW_VALUE
        Me.Super2d3dGraph1.WallsBackColorPrincipal = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Super2d3dGraph1.WallsBackColorSecondary = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Super2d3dGraph1.WallsBackStyle = Super2d3dGraphLibrary.STYLEWALLBACKGROUND.GRADIENT
        Me.Super2d3dGraph1.WallStyle = Super2d3dGraphLibrary.STYLEWALLS.A2D
        Me.Super2d3dGraph1.XAxisColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.XAxisDividersCount = CType(0, Long)
        Me.Super2d3dGraph1.XAxisHeight = 1000
        Me.Super2d3dGraph1.XAxisLabelsRotated = False
        Me.Super2d3dGraph1.XAxisLabelsRotated90 = False
        Me.Super2d3dGraph1.XAxisNumericFormat = "N"
        Me.Super2d3dGraph1.XAxisScaleMaximum = 0.0!
        Me.Super2d3dGraph1.XAxisScaleMaximumDateTime = New Date(CType(0, Long))
        Me.Super2d3dGraph1.XAxisScaleMinimum = 0.0!
        Me.Super2d3dGraph1.XAxisScaleMinimumDateTime = New Date(CType(0, Long))
        Me.Super2d3dGraph1.XAxisScaleMode = Super2d3dGraphLibrary.SCALEMODE.AUTOSCALE
        Me.Super2d3dGraph1.XAxisTitle = ""
        Me.Super2d3dGraph1.XAxisTitleFont = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Super2d3dGraph1.XAxisValuesFont = New System.Drawing.Font("Arial", 12.0!)
        Me.Super2d3dGraph1.YAxisColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.YAxisDividersCount = CType(10, Long)
        Me.Super2d3dGraph1.YAxisIndicators = Nothing
        Me.Super2d3dGraph1.YAxisLabelsRotated = False
        Me.Super2d3dGraph1.YAxisLeftWidth = 0
        Me.Super2d3dGraph1.YAxisLocation = Super2d3dGraphLibrary.STYLEYAXISLOCATION.yAxisAutomatic
        Me.Super2d3dGraph1.YAxisNumericFormat = "N"
        Me.Super2d3dGraph1.YAxisRightWidth = 0
        Me.Super2d3dGraph1.YAxisScaleMaximum = 0.0!
        Me.Super2d3dGraph1.YAxisScaleMinimum = 0.0!
        Me.Super2d3dGraph1.YAxisScaleMode = Super2d3dGraphLibrary.SCALEMODE.AUTOSCALE
        Me.Super2d3dGraph1.YAxisShowDividers = True
        Me.Super2d3dGraph1.YAxisTitle = ""
        Me.Super2d3dGraph1.YAxisTitleFont = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Super2d3dGraph1.YAxisValuesFont = New System.Drawing.Font("Arial", 12.0!)
        '
        'BapriChiudi
        '
        Me.BapriChiudi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BapriChiudi.Image = My.Resources.Resources.up
        Me.BapriChiudi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BapriChiudi.Name = "BapriChiudi"
        Me.BapriChiudi.Size = New System.Drawing.Size(23, 22)
        Me.BapriChiudi.Text = "ToolStripButton1"
        '
        'Btrasparente
        '
        Me.Btrasparente.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Btrasparente.Image = CType(resources.GetObject("Btrasparente.Image"), System.Drawing.Image)
        Me.Btrasparente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btrasparente.Name = "Btrasparente"
        Me.Btrasparente.Size = New System.Drawing.Size(23, 22)
        Me.Btrasparente.Text = "ToolStripButton1"
        '
        'BotCerca
        '
        Me.BotCerca.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BotCerca.Image = CType(resources.GetObject("BotCerca.Image"), System.Drawing.Image)
        Me.BotCerca.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BotCerca.Name = "BotCerca"
        Me.BotCerca.Size = New System.Drawing.Size(23, 22)
        Me.BotCerca.Text = "ToolStripButton1"
        '
        'FormChartVendite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(748, 281)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.VTIPOAPPLICAZIONE)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormChartVendite"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANALISI VENDUTO"
        Me.ToolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.BoxRicerca.ResumeLayout(False)
        Me.BoxRicerca.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BapriChiudi As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btrasparente As System.Windows.Forms.ToolStripButton
    Friend WithEvents VTIPOAPPLICAZIONE As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BotCerca As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Super2d3dGraph1 As Super2d3dGraphLibrary.Super2d3dGraph
    Friend WithEvents BoxRicerca As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CodParte1 As System.Windows.Forms.TextBox
    Friend WithEvents Codparte2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents VCodCli2 As System.Windows.Forms.TextBox
    Friend WithEvents VCodCli1 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Vanno1 As System.Windows.Forms.TextBox
End Class
