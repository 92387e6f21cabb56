Partial Class FormVenditeSettimana
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint
        Dim DataPoint4 As System.Windows.Forms.DataVisualization.Charting.DataPoint
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        ChartArea1 = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Legend1 = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Series2 = New System.Windows.Forms.DataVisualization.Charting.Series()
        DataPoint1 = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.0R, 70.0R)
        DataPoint2 = New System.Windows.Forms.DataVisualization.Charting.DataPoint(2.0R, 80.0R)
        DataPoint3 = New System.Windows.Forms.DataVisualization.Charting.DataPoint(3.0R, 70.0R)
        DataPoint4 = New System.Windows.Forms.DataVisualization.Charting.DataPoint(4.0R, 85.0R)
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        resources = New System.ComponentModel.ComponentResourceManager(GetType(FormVenditeSettimana))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.BoxRicerca = New System.Windows.Forms.GroupBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Vdata2 = New TextBoxDate.TextBoxDate()
        Me.Vdata1 = New TextBoxDate.TextBoxDate()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.VANNO = New System.Windows.Forms.TextBox()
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.VDAFTotale = New System.Windows.Forms.TextBox()
        Me.VDAF12 = New System.Windows.Forms.TextBox()
        Me.VDAF11 = New System.Windows.Forms.TextBox()
        Me.VDAF10 = New System.Windows.Forms.TextBox()
        Me.VDAF9 = New System.Windows.Forms.TextBox()
        Me.VDAF8 = New System.Windows.Forms.TextBox()
        Me.VDAF7 = New System.Windows.Forms.TextBox()
        Me.VDAF6 = New System.Windows.Forms.TextBox()
        Me.VDAF5 = New System.Windows.Forms.TextBox()
        Me.VDAF4 = New System.Windows.Forms.TextBox()
        Me.VDAF3 = New System.Windows.Forms.TextBox()
        Me.VDAF2 = New System.Windows.Forms.TextBox()
        Me.VDAF1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.VFATotale = New System.Windows.Forms.TextBox()
        Me.VORTOTALE = New System.Windows.Forms.TextBox()
        Me.VFA12 = New System.Windows.Forms.TextBox()
        Me.VOR12 = New System.Windows.Forms.TextBox()
        Me.VFA11 = New System.Windows.Forms.TextBox()
        Me.VOR11 = New System.Windows.Forms.TextBox()
        Me.VFA10 = New System.Windows.Forms.TextBox()
        Me.VOR10 = New System.Windows.Forms.TextBox()
        Me.VFA9 = New System.Windows.Forms.TextBox()
        Me.VOR9 = New System.Windows.Forms.TextBox()
        Me.VFA8 = New System.Windows.Forms.TextBox()
        Me.VOR8 = New System.Windows.Forms.TextBox()
        Me.VFA7 = New System.Windows.Forms.TextBox()
        Me.VOR7 = New System.Windows.Forms.TextBox()
        Me.VFA6 = New System.Windows.Forms.TextBox()
        Me.VOR6 = New System.Windows.Forms.TextBox()
        Me.VFA5 = New System.Windows.Forms.TextBox()
        Me.VOR5 = New System.Windows.Forms.TextBox()
        Me.VFA4 = New System.Windows.Forms.TextBox()
        Me.VOR4 = New System.Windows.Forms.TextBox()
        Me.VFA3 = New System.Windows.Forms.TextBox()
        Me.VOR3 = New System.Windows.Forms.TextBox()
        Me.VFA2 = New System.Windows.Forms.TextBox()
        Me.VOR2 = New System.Windows.Forms.TextBox()
        Me.VFA1 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.VOR1 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Super2d3dGraph1 = New Super2d3dGraphLibrary.Super2d3dGraph()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BapriChiudi = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btrasparente = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BotCerca = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BotStampa = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.VTIPOAPPLICAZIONE = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolStripContainer1.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.BoxRicerca.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.SplitContainer1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(719, 338)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(719, 385)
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
        Me.StatusStrip2.Size = New System.Drawing.Size(719, 22)
        Me.StatusStrip2.TabIndex = 2
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'BoxRicerca
        '
        Me.BoxRicerca.Controls.Add(Me.Button8)
        Me.BoxRicerca.Controls.Add(Me.Button7)
        Me.BoxRicerca.Controls.Add(Me.Button6)
        Me.BoxRicerca.Controls.Add(Me.Vdata2)
        Me.BoxRicerca.Controls.Add(Me.Vdata1)
        Me.BoxRicerca.Controls.Add(Me.Label26)
        Me.BoxRicerca.Controls.Add(Me.Label25)
        Me.BoxRicerca.Controls.Add(Me.VANNO)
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
        Me.BoxRicerca.Controls.Add(Me.Label5)
        Me.BoxRicerca.Controls.Add(Me.Label6)
        Me.BoxRicerca.Controls.Add(Me.Label8)
        Me.BoxRicerca.Location = New System.Drawing.Point(0, 0)
        Me.BoxRicerca.Name = "BoxRicerca"
        Me.BoxRicerca.Size = New System.Drawing.Size(720, 336)
        Me.BoxRicerca.TabIndex = 347
        Me.BoxRicerca.TabStop = False
        Me.BoxRicerca.Text = "Opzioni di Ricerca"
        Me.BoxRicerca.Visible = False
        '
        'Button8
        '
        Me.Button8.Image = My.Resources.Resources._3DSpine
        Me.Button8.Location = New System.Drawing.Point(272, 248)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(112, 80)
        Me.Button8.TabIndex = 433
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Image = My.Resources.Resources.linechart
        Me.Button7.Location = New System.Drawing.Point(144, 248)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(112, 80)
        Me.Button7.TabIndex = 432
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Image = My.Resources.Resources.BarChart3d
        Me.Button6.Location = New System.Drawing.Point(16, 248)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(112, 80)
        Me.Button6.TabIndex = 431
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Vdata2
        '
        Me.Vdata2.Location = New System.Drawing.Point(512, 88)
        Me.Vdata2.Mask = "##/##/####"
        Me.Vdata2.Name = "Vdata2"
        Me.Vdata2.Size = New System.Drawing.Size(94, 20)
        Me.Vdata2.TabIndex = 2
        '
        'Vdata1
        '
        Me.Vdata1.Location = New System.Drawing.Point(152, 88)
        Me.Vdata1.Mask = "##/##/####"
        Me.Vdata1.Name = "Vdata1"
        Me.Vdata1.Size = New System.Drawing.Size(94, 20)
        Me.Vdata1.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FloralWhite
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(376, 88)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(129, 21)
        Me.Label26.TabIndex = 427
        Me.Label26.Text = " Data Movimento"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FloralWhite
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(16, 88)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(129, 21)
        Me.Label25.TabIndex = 426
        Me.Label25.Text = " Data Movimento"
        '
        'VANNO
        '
        Me.VANNO.AcceptsReturn = True
        Me.VANNO.BackColor = System.Drawing.SystemColors.Window
        Me.VANNO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VANNO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VANNO.Location = New System.Drawing.Point(152, 59)
        Me.VANNO.MaxLength = 10
        Me.VANNO.Name = "VANNO"
        Me.VANNO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VANNO.Size = New System.Drawing.Size(81, 20)
        Me.VANNO.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FloralWhite
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 152)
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
        Me.Label2.Location = New System.Drawing.Point(376, 152)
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
        Me.CodParte1.Location = New System.Drawing.Point(152, 152)
        Me.CodParte1.MaxLength = 15
        Me.CodParte1.Name = "CodParte1"
        Me.CodParte1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodParte1.Size = New System.Drawing.Size(169, 20)
        Me.CodParte1.TabIndex = 7
        '
        'Codparte2
        '
        Me.Codparte2.AcceptsReturn = True
        Me.Codparte2.BackColor = System.Drawing.SystemColors.Window
        Me.Codparte2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Codparte2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Codparte2.Location = New System.Drawing.Point(512, 152)
        Me.Codparte2.MaxLength = 15
        Me.Codparte2.Name = "Codparte2"
        Me.Codparte2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Codparte2.Size = New System.Drawing.Size(169, 20)
        Me.Codparte2.TabIndex = 9
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(320, 152)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(25, 21)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(680, 152)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(25, 21)
        Me.Button2.TabIndex = 10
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
        Me.Label3.Location = New System.Drawing.Point(16, 120)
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
        Me.Label4.Location = New System.Drawing.Point(376, 120)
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
        Me.VCodCli2.Location = New System.Drawing.Point(512, 120)
        Me.VCodCli2.MaxLength = 10
        Me.VCodCli2.Name = "VCodCli2"
        Me.VCodCli2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VCodCli2.Size = New System.Drawing.Size(81, 20)
        Me.VCodCli2.TabIndex = 5
        '
        'VCodCli1
        '
        Me.VCodCli1.AcceptsReturn = True
        Me.VCodCli1.BackColor = System.Drawing.SystemColors.Window
        Me.VCodCli1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VCodCli1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VCodCli1.Location = New System.Drawing.Point(152, 120)
        Me.VCodCli1.MaxLength = 10
        Me.VCodCli1.Name = "VCodCli1"
        Me.VCodCli1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VCodCli1.Size = New System.Drawing.Size(81, 20)
        Me.VCodCli1.TabIndex = 3
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(232, 120)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(25, 21)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Location = New System.Drawing.Point(592, 120)
        Me.Button4.Name = "Button4"
        Me.Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button4.Size = New System.Drawing.Size(25, 21)
        Me.Button4.TabIndex = 6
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
        Me.Label5.Location = New System.Drawing.Point(16, 32)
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
        Me.Label6.Location = New System.Drawing.Point(16, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(129, 21)
        Me.Label6.TabIndex = 391
        Me.Label6.Text = " Anno di Riferimento"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.MistyRose
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(376, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(129, 21)
        Me.Label8.TabIndex = 398
        Me.Label8.Text = " Limite Superiore"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label24)
        Me.SplitContainer1.Panel1MinSize = 160
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Chart2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Chart1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Super2d3dGraph1)
        Me.SplitContainer1.Size = New System.Drawing.Size(719, 338)
        Me.SplitContainer1.SplitterDistance = 160
        Me.SplitContainer1.TabIndex = 348
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.VDAFTotale)
        Me.GroupBox1.Controls.Add(Me.VDAF12)
        Me.GroupBox1.Controls.Add(Me.VDAF11)
        Me.GroupBox1.Controls.Add(Me.VDAF10)
        Me.GroupBox1.Controls.Add(Me.VDAF9)
        Me.GroupBox1.Controls.Add(Me.VDAF8)
        Me.GroupBox1.Controls.Add(Me.VDAF7)
        Me.GroupBox1.Controls.Add(Me.VDAF6)
        Me.GroupBox1.Controls.Add(Me.VDAF5)
        Me.GroupBox1.Controls.Add(Me.VDAF4)
        Me.GroupBox1.Controls.Add(Me.VDAF3)
        Me.GroupBox1.Controls.Add(Me.VDAF2)
        Me.GroupBox1.Controls.Add(Me.VDAF1)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.VFATotale)
        Me.GroupBox1.Controls.Add(Me.VORTOTALE)
        Me.GroupBox1.Controls.Add(Me.VFA12)
        Me.GroupBox1.Controls.Add(Me.VOR12)
        Me.GroupBox1.Controls.Add(Me.VFA11)
        Me.GroupBox1.Controls.Add(Me.VOR11)
        Me.GroupBox1.Controls.Add(Me.VFA10)
        Me.GroupBox1.Controls.Add(Me.VOR10)
        Me.GroupBox1.Controls.Add(Me.VFA9)
        Me.GroupBox1.Controls.Add(Me.VOR9)
        Me.GroupBox1.Controls.Add(Me.VFA8)
        Me.GroupBox1.Controls.Add(Me.VOR8)
        Me.GroupBox1.Controls.Add(Me.VFA7)
        Me.GroupBox1.Controls.Add(Me.VOR7)
        Me.GroupBox1.Controls.Add(Me.VFA6)
        Me.GroupBox1.Controls.Add(Me.VOR6)
        Me.GroupBox1.Controls.Add(Me.VFA5)
        Me.GroupBox1.Controls.Add(Me.VOR5)
        Me.GroupBox1.Controls.Add(Me.VFA4)
        Me.GroupBox1.Controls.Add(Me.VOR4)
        Me.GroupBox1.Controls.Add(Me.VFA3)
        Me.GroupBox1.Controls.Add(Me.VOR3)
        Me.GroupBox1.Controls.Add(Me.VFA2)
        Me.GroupBox1.Controls.Add(Me.VOR2)
        Me.GroupBox1.Controls.Add(Me.VFA1)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.VOR1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 338)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Riepilogo Dati"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.YellowGreen
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(272, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(88, 21)
        Me.Label23.TabIndex = 448
        Me.Label23.Text = " Da Fatturare"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VDAFTotale
        '
        Me.VDAFTotale.AcceptsReturn = True
        Me.VDAFTotale.BackColor = System.Drawing.SystemColors.Window
        Me.VDAFTotale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAFTotale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAFTotale.Location = New System.Drawing.Point(272, 344)
        Me.VDAFTotale.MaxLength = 10
        Me.VDAFTotale.Name = "VDAFTotale"
        Me.VDAFTotale.ReadOnly = True
        Me.VDAFTotale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAFTotale.Size = New System.Drawing.Size(88, 20)
        Me.VDAFTotale.TabIndex = 447
        Me.VDAFTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAF12
        '
        Me.VDAF12.AcceptsReturn = True
        Me.VDAF12.BackColor = System.Drawing.SystemColors.Window
        Me.VDAF12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAF12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAF12.Location = New System.Drawing.Point(272, 312)
        Me.VDAF12.MaxLength = 10
        Me.VDAF12.Name = "VDAF12"
        Me.VDAF12.ReadOnly = True
        Me.VDAF12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAF12.Size = New System.Drawing.Size(88, 20)
        Me.VDAF12.TabIndex = 446
        Me.VDAF12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAF11
        '
        Me.VDAF11.AcceptsReturn = True
        Me.VDAF11.BackColor = System.Drawing.SystemColors.Window
        Me.VDAF11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAF11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAF11.Location = New System.Drawing.Point(272, 288)
        Me.VDAF11.MaxLength = 10
        Me.VDAF11.Name = "VDAF11"
        Me.VDAF11.ReadOnly = True
        Me.VDAF11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAF11.Size = New System.Drawing.Size(88, 20)
        Me.VDAF11.TabIndex = 445
        Me.VDAF11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAF10
        '
        Me.VDAF10.AcceptsReturn = True
        Me.VDAF10.BackColor = System.Drawing.SystemColors.Window
        Me.VDAF10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAF10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAF10.Location = New System.Drawing.Point(272, 264)
        Me.VDAF10.MaxLength = 10
        Me.VDAF10.Name = "VDAF10"
        Me.VDAF10.ReadOnly = True
        Me.VDAF10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAF10.Size = New System.Drawing.Size(88, 20)
        Me.VDAF10.TabIndex = 444
        Me.VDAF10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAF9
        '
        Me.VDAF9.AcceptsReturn = True
        Me.VDAF9.BackColor = System.Drawing.SystemColors.Window
        Me.VDAF9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAF9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAF9.Location = New System.Drawing.Point(272, 240)
        Me.VDAF9.MaxLength = 10
        Me.VDAF9.Name = "VDAF9"
        Me.VDAF9.ReadOnly = True
        Me.VDAF9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAF9.Size = New System.Drawing.Size(88, 20)
        Me.VDAF9.TabIndex = 443
        Me.VDAF9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAF8
        '
        Me.VDAF8.AcceptsReturn = True
        Me.VDAF8.BackColor = System.Drawing.SystemColors.Window
        Me.VDAF8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAF8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAF8.Location = New System.Drawing.Point(272, 216)
        Me.VDAF8.MaxLength = 10
        Me.VDAF8.Name = "VDAF8"
        Me.VDAF8.ReadOnly = True
        Me.VDAF8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAF8.Size = New System.Drawing.Size(88, 20)
        Me.VDAF8.TabIndex = 442
        Me.VDAF8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAF7
        '
        Me.VDAF7.AcceptsReturn = True
        Me.VDAF7.BackColor = System.Drawing.SystemColors.Window
        Me.VDAF7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAF7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAF7.Location = New System.Drawing.Point(272, 192)
        Me.VDAF7.MaxLength = 10
        Me.VDAF7.Name = "VDAF7"
        Me.VDAF7.ReadOnly = True
        Me.VDAF7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAF7.Size = New System.Drawing.Size(88, 20)
        Me.VDAF7.TabIndex = 441
        Me.VDAF7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAF6
        '
        Me.VDAF6.AcceptsReturn = True
        Me.VDAF6.BackColor = System.Drawing.SystemColors.Window
        Me.VDAF6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAF6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAF6.Location = New System.Drawing.Point(272, 168)
        Me.VDAF6.MaxLength = 10
        Me.VDAF6.Name = "VDAF6"
        Me.VDAF6.ReadOnly = True
        Me.VDAF6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAF6.Size = New System.Drawing.Size(88, 20)
        Me.VDAF6.TabIndex = 440
        Me.VDAF6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAF5
        '
        Me.VDAF5.AcceptsReturn = True
        Me.VDAF5.BackColor = System.Drawing.SystemColors.Window
        Me.VDAF5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAF5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAF5.Location = New System.Drawing.Point(272, 144)
        Me.VDAF5.MaxLength = 10
        Me.VDAF5.Name = "VDAF5"
        Me.VDAF5.ReadOnly = True
        Me.VDAF5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAF5.Size = New System.Drawing.Size(88, 20)
        Me.VDAF5.TabIndex = 439
        Me.VDAF5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAF4
        '
        Me.VDAF4.AcceptsReturn = True
        Me.VDAF4.BackColor = System.Drawing.SystemColors.Window
        Me.VDAF4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAF4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAF4.Location = New System.Drawing.Point(272, 120)
        Me.VDAF4.MaxLength = 10
        Me.VDAF4.Name = "VDAF4"
        Me.VDAF4.ReadOnly = True
        Me.VDAF4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAF4.Size = New System.Drawing.Size(88, 20)
        Me.VDAF4.TabIndex = 438
        Me.VDAF4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAF3
        '
        Me.VDAF3.AcceptsReturn = True
        Me.VDAF3.BackColor = System.Drawing.SystemColors.Window
        Me.VDAF3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAF3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAF3.Location = New System.Drawing.Point(272, 96)
        Me.VDAF3.MaxLength = 10
        Me.VDAF3.Name = "VDAF3"
        Me.VDAF3.ReadOnly = True
        Me.VDAF3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAF3.Size = New System.Drawing.Size(88, 20)
        Me.VDAF3.TabIndex = 437
        Me.VDAF3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAF2
        '
        Me.VDAF2.AcceptsReturn = True
        Me.VDAF2.BackColor = System.Drawing.SystemColors.Window
        Me.VDAF2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAF2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAF2.Location = New System.Drawing.Point(272, 72)
        Me.VDAF2.MaxLength = 10
        Me.VDAF2.Name = "VDAF2"
        Me.VDAF2.ReadOnly = True
        Me.VDAF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAF2.Size = New System.Drawing.Size(88, 20)
        Me.VDAF2.TabIndex = 436
        Me.VDAF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAF1
        '
        Me.VDAF1.AcceptsReturn = True
        Me.VDAF1.BackColor = System.Drawing.SystemColors.Window
        Me.VDAF1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAF1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAF1.Location = New System.Drawing.Point(272, 48)
        Me.VDAF1.MaxLength = 10
        Me.VDAF1.Name = "VDAF1"
        Me.VDAF1.ReadOnly = True
        Me.VDAF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAF1.Size = New System.Drawing.Size(88, 20)
        Me.VDAF1.TabIndex = 435
        Me.VDAF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.PeachPuff
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(168, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(88, 21)
        Me.Label22.TabIndex = 434
        Me.Label22.Text = " Ordinato"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.PowderBlue
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(64, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(88, 21)
        Me.Label21.TabIndex = 433
        Me.Label21.Text = " Fatturato"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VFATotale
        '
        Me.VFATotale.AcceptsReturn = True
        Me.VFATotale.BackColor = System.Drawing.SystemColors.Window
        Me.VFATotale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFATotale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFATotale.Location = New System.Drawing.Point(168, 344)
        Me.VFATotale.MaxLength = 10
        Me.VFATotale.Name = "VFATotale"
        Me.VFATotale.ReadOnly = True
        Me.VFATotale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFATotale.Size = New System.Drawing.Size(88, 20)
        Me.VFATotale.TabIndex = 432
        Me.VFATotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VORTOTALE
        '
        Me.VORTOTALE.AcceptsReturn = True
        Me.VORTOTALE.BackColor = System.Drawing.SystemColors.Window
        Me.VORTOTALE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VORTOTALE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VORTOTALE.Location = New System.Drawing.Point(64, 344)
        Me.VORTOTALE.MaxLength = 10
        Me.VORTOTALE.Name = "VORTOTALE"
        Me.VORTOTALE.ReadOnly = True
        Me.VORTOTALE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VORTOTALE.Size = New System.Drawing.Size(88, 20)
        Me.VORTOTALE.TabIndex = 431
        Me.VORTOTALE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFA12
        '
        Me.VFA12.AcceptsReturn = True
        Me.VFA12.BackColor = System.Drawing.SystemColors.Window
        Me.VFA12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFA12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFA12.Location = New System.Drawing.Point(168, 312)
        Me.VFA12.MaxLength = 10
        Me.VFA12.Name = "VFA12"
        Me.VFA12.ReadOnly = True
        Me.VFA12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFA12.Size = New System.Drawing.Size(88, 20)
        Me.VFA12.TabIndex = 430
        Me.VFA12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VOR12
        '
        Me.VOR12.AcceptsReturn = True
        Me.VOR12.BackColor = System.Drawing.SystemColors.Window
        Me.VOR12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VOR12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VOR12.Location = New System.Drawing.Point(64, 312)
        Me.VOR12.MaxLength = 10
        Me.VOR12.Name = "VOR12"
        Me.VOR12.ReadOnly = True
        Me.VOR12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VOR12.Size = New System.Drawing.Size(88, 20)
        Me.VOR12.TabIndex = 429
        Me.VOR12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFA11
        '
        Me.VFA11.AcceptsReturn = True
        Me.VFA11.BackColor = System.Drawing.SystemColors.Window
        Me.VFA11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFA11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFA11.Location = New System.Drawing.Point(168, 288)
        Me.VFA11.MaxLength = 10
        Me.VFA11.Name = "VFA11"
        Me.VFA11.ReadOnly = True
        Me.VFA11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFA11.Size = New System.Drawing.Size(88, 20)
        Me.VFA11.TabIndex = 428
        Me.VFA11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VOR11
        '
        Me.VOR11.AcceptsReturn = True
        Me.VOR11.BackColor = System.Drawing.SystemColors.Window
        Me.VOR11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VOR11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VOR11.Location = New System.Drawing.Point(64, 288)
        Me.VOR11.MaxLength = 10
        Me.VOR11.Name = "VOR11"
        Me.VOR11.ReadOnly = True
        Me.VOR11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VOR11.Size = New System.Drawing.Size(88, 20)
        Me.VOR11.TabIndex = 427
        Me.VOR11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFA10
        '
        Me.VFA10.AcceptsReturn = True
        Me.VFA10.BackColor = System.Drawing.SystemColors.Window
        Me.VFA10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFA10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFA10.Location = New System.Drawing.Point(168, 264)
        Me.VFA10.MaxLength = 10
        Me.VFA10.Name = "VFA10"
        Me.VFA10.ReadOnly = True
        Me.VFA10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFA10.Size = New System.Drawing.Size(88, 20)
        Me.VFA10.TabIndex = 426
        Me.VFA10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VOR10
        '
        Me.VOR10.AcceptsReturn = True
        Me.VOR10.BackColor = System.Drawing.SystemColors.Window
        Me.VOR10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VOR10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VOR10.Location = New System.Drawing.Point(64, 264)
        Me.VOR10.MaxLength = 10
        Me.VOR10.Name = "VOR10"
        Me.VOR10.ReadOnly = True
        Me.VOR10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VOR10.Size = New System.Drawing.Size(88, 20)
        Me.VOR10.TabIndex = 425
        Me.VOR10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFA9
        '
        Me.VFA9.AcceptsReturn = True
        Me.VFA9.BackColor = System.Drawing.SystemColors.Window
        Me.VFA9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFA9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFA9.Location = New System.Drawing.Point(168, 240)
        Me.VFA9.MaxLength = 10
        Me.VFA9.Name = "VFA9"
        Me.VFA9.ReadOnly = True
        Me.VFA9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFA9.Size = New System.Drawing.Size(88, 20)
        Me.VFA9.TabIndex = 424
        Me.VFA9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VOR9
        '
        Me.VOR9.AcceptsReturn = True
        Me.VOR9.BackColor = System.Drawing.SystemColors.Window
        Me.VOR9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VOR9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VOR9.Location = New System.Drawing.Point(64, 240)
        Me.VOR9.MaxLength = 10
        Me.VOR9.Name = "VOR9"
        Me.VOR9.ReadOnly = True
        Me.VOR9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VOR9.Size = New System.Drawing.Size(88, 20)
        Me.VOR9.TabIndex = 423
        Me.VOR9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFA8
        '
        Me.VFA8.AcceptsReturn = True
        Me.VFA8.BackColor = System.Drawing.SystemColors.Window
        Me.VFA8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFA8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFA8.Location = New System.Drawing.Point(168, 216)
        Me.VFA8.MaxLength = 10
        Me.VFA8.Name = "VFA8"
        Me.VFA8.ReadOnly = True
        Me.VFA8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFA8.Size = New System.Drawing.Size(88, 20)
        Me.VFA8.TabIndex = 422
        Me.VFA8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VOR8
        '
        Me.VOR8.AcceptsReturn = True
        Me.VOR8.BackColor = System.Drawing.SystemColors.Window
        Me.VOR8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VOR8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VOR8.Location = New System.Drawing.Point(64, 216)
        Me.VOR8.MaxLength = 10
        Me.VOR8.Name = "VOR8"
        Me.VOR8.ReadOnly = True
        Me.VOR8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VOR8.Size = New System.Drawing.Size(88, 20)
        Me.VOR8.TabIndex = 421
        Me.VOR8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFA7
        '
        Me.VFA7.AcceptsReturn = True
        Me.VFA7.BackColor = System.Drawing.SystemColors.Window
        Me.VFA7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFA7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFA7.Location = New System.Drawing.Point(168, 192)
        Me.VFA7.MaxLength = 10
        Me.VFA7.Name = "VFA7"
        Me.VFA7.ReadOnly = True
        Me.VFA7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFA7.Size = New System.Drawing.Size(88, 20)
        Me.VFA7.TabIndex = 420
        Me.VFA7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VOR7
        '
        Me.VOR7.AcceptsReturn = True
        Me.VOR7.BackColor = System.Drawing.SystemColors.Window
        Me.VOR7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VOR7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VOR7.Location = New System.Drawing.Point(64, 192)
        Me.VOR7.MaxLength = 10
        Me.VOR7.Name = "VOR7"
        Me.VOR7.ReadOnly = True
        Me.VOR7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VOR7.Size = New System.Drawing.Size(88, 20)
        Me.VOR7.TabIndex = 419
        Me.VOR7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFA6
        '
        Me.VFA6.AcceptsReturn = True
        Me.VFA6.BackColor = System.Drawing.SystemColors.Window
        Me.VFA6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFA6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFA6.Location = New System.Drawing.Point(168, 168)
        Me.VFA6.MaxLength = 10
        Me.VFA6.Name = "VFA6"
        Me.VFA6.ReadOnly = True
        Me.VFA6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFA6.Size = New System.Drawing.Size(88, 20)
        Me.VFA6.TabIndex = 418
        Me.VFA6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VOR6
        '
        Me.VOR6.AcceptsReturn = True
        Me.VOR6.BackColor = System.Drawing.SystemColors.Window
        Me.VOR6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VOR6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VOR6.Location = New System.Drawing.Point(64, 168)
        Me.VOR6.MaxLength = 10
        Me.VOR6.Name = "VOR6"
        Me.VOR6.ReadOnly = True
        Me.VOR6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VOR6.Size = New System.Drawing.Size(88, 20)
        Me.VOR6.TabIndex = 417
        Me.VOR6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFA5
        '
        Me.VFA5.AcceptsReturn = True
        Me.VFA5.BackColor = System.Drawing.SystemColors.Window
        Me.VFA5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFA5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFA5.Location = New System.Drawing.Point(168, 144)
        Me.VFA5.MaxLength = 10
        Me.VFA5.Name = "VFA5"
        Me.VFA5.ReadOnly = True
        Me.VFA5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFA5.Size = New System.Drawing.Size(88, 20)
        Me.VFA5.TabIndex = 416
        Me.VFA5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VOR5
        '
        Me.VOR5.AcceptsReturn = True
        Me.VOR5.BackColor = System.Drawing.SystemColors.Window
        Me.VOR5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VOR5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VOR5.Location = New System.Drawing.Point(64, 144)
        Me.VOR5.MaxLength = 10
        Me.VOR5.Name = "VOR5"
        Me.VOR5.ReadOnly = True
        Me.VOR5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VOR5.Size = New System.Drawing.Size(88, 20)
        Me.VOR5.TabIndex = 415
        Me.VOR5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFA4
        '
        Me.VFA4.AcceptsReturn = True
        Me.VFA4.BackColor = System.Drawing.SystemColors.Window
        Me.VFA4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFA4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFA4.Location = New System.Drawing.Point(168, 120)
        Me.VFA4.MaxLength = 10
        Me.VFA4.Name = "VFA4"
        Me.VFA4.ReadOnly = True
        Me.VFA4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFA4.Size = New System.Drawing.Size(88, 20)
        Me.VFA4.TabIndex = 414
        Me.VFA4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VOR4
        '
        Me.VOR4.AcceptsReturn = True
        Me.VOR4.BackColor = System.Drawing.SystemColors.Window
        Me.VOR4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VOR4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VOR4.Location = New System.Drawing.Point(64, 120)
        Me.VOR4.MaxLength = 10
        Me.VOR4.Name = "VOR4"
        Me.VOR4.ReadOnly = True
        Me.VOR4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VOR4.Size = New System.Drawing.Size(88, 20)
        Me.VOR4.TabIndex = 413
        Me.VOR4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFA3
        '
        Me.VFA3.AcceptsReturn = True
        Me.VFA3.BackColor = System.Drawing.SystemColors.Window
        Me.VFA3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFA3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFA3.Location = New System.Drawing.Point(168, 96)
        Me.VFA3.MaxLength = 10
        Me.VFA3.Name = "VFA3"
        Me.VFA3.ReadOnly = True
        Me.VFA3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFA3.Size = New System.Drawing.Size(88, 20)
        Me.VFA3.TabIndex = 412
        Me.VFA3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VOR3
        '
        Me.VOR3.AcceptsReturn = True
        Me.VOR3.BackColor = System.Drawing.SystemColors.Window
        Me.VOR3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VOR3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VOR3.Location = New System.Drawing.Point(64, 96)
        Me.VOR3.MaxLength = 10
        Me.VOR3.Name = "VOR3"
        Me.VOR3.ReadOnly = True
        Me.VOR3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VOR3.Size = New System.Drawing.Size(88, 20)
        Me.VOR3.TabIndex = 411
        Me.VOR3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFA2
        '
        Me.VFA2.AcceptsReturn = True
        Me.VFA2.BackColor = System.Drawing.SystemColors.Window
        Me.VFA2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFA2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFA2.Location = New System.Drawing.Point(168, 72)
        Me.VFA2.MaxLength = 10
        Me.VFA2.Name = "VFA2"
        Me.VFA2.ReadOnly = True
        Me.VFA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFA2.Size = New System.Drawing.Size(88, 20)
        Me.VFA2.TabIndex = 410
        Me.VFA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VOR2
        '
        Me.VOR2.AcceptsReturn = True
        Me.VOR2.BackColor = System.Drawing.SystemColors.Window
        Me.VOR2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VOR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VOR2.Location = New System.Drawing.Point(64, 72)
        Me.VOR2.MaxLength = 10
        Me.VOR2.Name = "VOR2"
        Me.VOR2.ReadOnly = True
        Me.VOR2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VOR2.Size = New System.Drawing.Size(88, 20)
        Me.VOR2.TabIndex = 409
        Me.VOR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFA1
        '
        Me.VFA1.AcceptsReturn = True
        Me.VFA1.BackColor = System.Drawing.SystemColors.Window
        Me.VFA1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFA1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFA1.Location = New System.Drawing.Point(168, 48)
        Me.VFA1.MaxLength = 10
        Me.VFA1.Name = "VFA1"
        Me.VFA1.ReadOnly = True
        Me.VFA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFA1.Size = New System.Drawing.Size(88, 20)
        Me.VFA1.TabIndex = 408
        Me.VFA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FloralWhite
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(8, 344)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(48, 21)
        Me.Label20.TabIndex = 407
        Me.Label20.Text = " Tot."
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FloralWhite
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(8, 312)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(48, 21)
        Me.Label19.TabIndex = 406
        Me.Label19.Text = " Dic."
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FloralWhite
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(8, 288)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(48, 21)
        Me.Label18.TabIndex = 405
        Me.Label18.Text = " Nov."
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FloralWhite
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(8, 264)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(48, 21)
        Me.Label17.TabIndex = 404
        Me.Label17.Text = " Ott."
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FloralWhite
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(8, 240)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(48, 21)
        Me.Label16.TabIndex = 403
        Me.Label16.Text = " Set."
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FloralWhite
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(8, 216)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(48, 21)
        Me.Label15.TabIndex = 402
        Me.Label15.Text = " Ago."
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FloralWhite
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(8, 192)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(48, 21)
        Me.Label14.TabIndex = 401
        Me.Label14.Text = " Lug."
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FloralWhite
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(8, 168)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(48, 21)
        Me.Label13.TabIndex = 400
        Me.Label13.Text = " Giu."
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FloralWhite
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(8, 144)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(48, 21)
        Me.Label12.TabIndex = 399
        Me.Label12.Text = " Mag."
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FloralWhite
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(8, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(48, 21)
        Me.Label11.TabIndex = 398
        Me.Label11.Text = " Apr."
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FloralWhite
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(48, 21)
        Me.Label10.TabIndex = 397
        Me.Label10.Text = " Mar."
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FloralWhite
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(48, 21)
        Me.Label9.TabIndex = 396
        Me.Label9.Text = " Feb."
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FloralWhite
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(48, 21)
        Me.Label7.TabIndex = 395
        Me.Label7.Text = " Gen."
        '
        'VOR1
        '
        Me.VOR1.AcceptsReturn = True
        Me.VOR1.BackColor = System.Drawing.SystemColors.Window
        Me.VOR1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VOR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VOR1.Location = New System.Drawing.Point(64, 48)
        Me.VOR1.MaxLength = 10
        Me.VOR1.Name = "VOR1"
        Me.VOR1.ReadOnly = True
        Me.VOR1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VOR1.Size = New System.Drawing.Size(88, 20)
        Me.VOR1.TabIndex = 394
        Me.VOR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(16, 392)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(343, 40)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "L'analisi viene effettuata sulla base degli ordini clienti che hanno generato fat" & _
            "ture."
        '
        'Chart2
        '
        Me.Chart2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Chart2.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.Chart2.BackSecondaryColor = System.Drawing.Color.White
        Me.Chart2.BorderlineColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Chart2.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.Chart2.BorderlineWidth = 2
        Me.Chart2.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea2.Area3DStyle.Inclination = 15
        ChartArea2.Area3DStyle.IsClustered = True
        ChartArea2.Area3DStyle.IsRightAngleAxes = False
        ChartArea2.Area3DStyle.Perspective = 10
        ChartArea2.Area3DStyle.Rotation = 10
        ChartArea2.Area3DStyle.WallWidth = 0
        ChartArea2.AxisX.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea2.AxisX.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        ChartArea2.AxisX.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisX.ScrollBar.LineColor = System.Drawing.Color.Black
        ChartArea2.AxisX.ScrollBar.Size = 10.0R
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        ChartArea2.AxisY.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisY.ScrollBar.LineColor = System.Drawing.Color.Black
        ChartArea2.AxisY.ScrollBar.Size = 10.0R
        ChartArea2.BackColor = System.Drawing.Color.Gainsboro
        ChartArea2.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        ChartArea2.BackSecondaryColor = System.Drawing.Color.White
        ChartArea2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea2.CursorX.IsUserEnabled = True
        ChartArea2.CursorX.IsUserSelectionEnabled = True
        ChartArea2.CursorY.IsUserEnabled = True
        ChartArea2.CursorY.IsUserSelectionEnabled = True
        ChartArea2.Name = "Default"
        ChartArea2.ShadowColor = System.Drawing.Color.Transparent
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Me.Chart2.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.BackColor = System.Drawing.Color.Transparent
        Legend2.Enabled = False
        Legend2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Legend2.IsTextAutoFit = False
        Legend2.Name = "Default"
        Me.Chart2.Legends.Add(Legend2)
        Me.Chart2.Location = New System.Drawing.Point(0, 0)
        Me.Chart2.Name = "Chart2"
        Series4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Series4.ChartArea = "Default"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series4.Legend = "Default"
        Series4.Name = "Series1"
        Series4.ShadowColor = System.Drawing.Color.Black
        Series5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Series5.ChartArea = "Default"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series5.Color = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(10, Byte), Integer))
        Series5.Legend = "Default"
        Series5.Name = "Series2"
        Series5.ShadowColor = System.Drawing.Color.Black
        Me.Chart2.Series.Add(Series4)
        Me.Chart2.Series.Add(Series5)
        Me.Chart2.Size = New System.Drawing.Size(555, 338)
        Me.Chart2.TabIndex = 12
        Title2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Title2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Title2.Name = "Title1"
        Title2.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Title2.ShadowOffset = 3
        Title2.Text = "Venduto Mensile"
        Me.Chart2.Titles.Add(Title2)
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Chart1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.Chart1.BackSecondaryColor = System.Drawing.SystemColors.Control
        Me.Chart1.BorderlineColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.Chart1.BorderlineWidth = 2
        Me.Chart1.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea1.Area3DStyle.Enable3D = True
        ChartArea1.Area3DStyle.Inclination = 18
        ChartArea1.Area3DStyle.IsClustered = True
        ChartArea1.Area3DStyle.IsRightAngleAxes = False
        ChartArea1.Area3DStyle.Perspective = 8
        ChartArea1.Area3DStyle.Rotation = 40
        ChartArea1.Area3DStyle.WallWidth = 0
        ChartArea1.AxisX.Interval = 1.0R
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelAutoFitStyle = CType((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        ChartArea1.AxisX.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisY.LabelAutoFitStyle = CType((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        ChartArea1.AxisY.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.BackColor = System.Drawing.Color.OldLace
        ChartArea1.BackSecondaryColor = System.Drawing.Color.White
        ChartArea1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.Name = "Default"
        ChartArea1.ShadowColor = System.Drawing.Color.Transparent
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.BackColor = System.Drawing.Color.Transparent
        Legend1.Enabled = False
        Legend1.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row
        Legend1.Name = "Default"
        Legend1.Position.Auto = False
        Legend1.Position.Height = 5.0!
        Legend1.Position.Width = 40.0!
        Legend1.Position.X = 5.0!
        Legend1.Position.Y = 85.0!
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(0, 0)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Pastel
        Series2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Series2.ChartArea = "Default"
        Series2.Color = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        Series2.Legend = "Default"
        Series2.Name = "Series1"
        Series2.Points.Add(DataPoint1)
        Series2.Points.Add(DataPoint2)
        Series2.Points.Add(DataPoint3)
        Series2.Points.Add(DataPoint4)
        Series2.ShadowColor = System.Drawing.Color.Transparent
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series2.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(555, 338)
        Me.Chart1.TabIndex = 11
        Title1.Alignment = System.Drawing.ContentAlignment.TopLeft
        Title1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold)
        Title1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Title1.Name = "Title1"
        Title1.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Title1.ShadowOffset = 3
        Title1.Text = "Venduto Mensile"
        Me.Chart1.Titles.Add(Title1)
        '
        'Super2d3dGraph1
        '
        Me.Super2d3dGraph1.AutoRefresh = False
        Me.Super2d3dGraph1.BackStyle = Super2d3dGraphLibrary.STYLEBACKGROUND.BACKGROUND_DEFAULT
        Me.Super2d3dGraph1.BorderColor = System.Drawing.SystemColors.Control
        Me.Super2d3dGraph1.BubbleMaxRadius = 100
        Me.Super2d3dGraph1.BuiltinDialogAllowed = True
        Me.Super2d3dGraph1.BuiltinDialogLanguage = Super2d3dGraphLibrary.LANGUAGE.LANGUAGE_ENG
        Me.Super2d3dGraph1.Calculation = Super2d3dGraphLibrary.CALCULATION.CALCULATION_NO
        Me.Super2d3dGraph1.CastShadows = True
        Me.Super2d3dGraph1.ChartInnerRectangle = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.Super2d3dGraph1.CompositeMode = False
        Me.Super2d3dGraph1.DataTableBackColor = System.Drawing.Color.White
        Me.Super2d3dGraph1.DataTableColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.DataTableFont = New System.Drawing.Font("Arial", 12.0!)
        Me.Super2d3dGraph1.DataTableText = "Data Table"
        Me.Super2d3dGraph1.Depth = 30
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
        Me.Super2d3dGraph1.LegendAlignment = Super2d3dGraphLibrary.STYLEALIGNMENT.ALIGNMENT_BOTTOM_LEFT
        Me.Super2d3dGraph1.LegendBackColor = System.Drawing.Color.White
        Me.Super2d3dGraph1.LegendColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.LegendFont = New System.Drawing.Font("Arial", 12.0!)
        Me.Super2d3dGraph1.LegendText = "Legend"
        Me.Super2d3dGraph1.LicenseeIdentifier = "YOUR_LICENSEE_ID"
        Me.Super2d3dGraph1.Location = New System.Drawing.Point(0, 0)
        Me.Super2d3dGraph1.MarginBottom = 20
        Me.Super2d3dGraph1.MarginLeft = 20
        Me.Super2d3dGraph1.MarginRight = 20
        Me.Super2d3dGraph1.MarginTop = 20
        Me.Super2d3dGraph1.MarkHighest = False
        Me.Super2d3dGraph1.MarkLowest = False
        Me.Super2d3dGraph1.Name = "Super2d3dGraph1"
        Me.Super2d3dGraph1.PointSize = 4
        Me.Super2d3dGraph1.PointStyle = Super2d3dGraphLibrary.STYLEPOINT.POINT_SQUARE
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
        Me.Super2d3dGraph1.ShowValuesMax = Double.MaxValue
        Me.Super2d3dGraph1.ShowValuesMin = Double.MinValue
        Me.Super2d3dGraph1.ShowXAxis = False
        Me.Super2d3dGraph1.Size = New System.Drawing.Size(439, 40)
        Me.Super2d3dGraph1.SlantX = 30.0!
        Me.Super2d3dGraph1.SlantY = 30.0!
        Me.Super2d3dGraph1.Style = Super2d3dGraphLibrary.STYLE2D3D.STYLE_BUBBLES_SIMPLE
        Me.Super2d3dGraph1.TabIndex = 10
        Me.Super2d3dGraph1.Thickness = 30
        Me.Super2d3dGraph1.Title = "Title"
        Me.Super2d3dGraph1.TitleColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.TitleFont = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Super2d3dGraph1.ValuesAlignment = System.Drawing.StringAlignment.Far
        Me.Super2d3dGraph1.ValuesBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Super2d3dGraph1.ValuesColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.ValuesFont = New System.Drawing.Font("Arial", 12.0!)
        Me.Super2d3dGraph1.ValuesFormat = "N"
        Me.Super2d3dGraph1.ValuesLocationStyle = Super2d3dGraphLibrary.STYLECAPTIONLOCATION.CAPTION_LOCATION_TOP
        Me.Super2d3dGraph1.ValuesStyle = Super2d3dGraphLibrary.STYLECAPTION.CAPTION_NO
        Me.Super2d3dGraph1.WallsBackColorPrincipal = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Super2d3dGraph1.WallsBackColorSecondary = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Super2d3dGraph1.WallsBackStyle = Super2d3dGraphLibrary.STYLEWALLBACKGROUND.WALLS_BACKGROUND_LINEAR_GRADIENT
        Me.Super2d3dGraph1.WallStyle = Super2d3dGraphLibrary.STYLEWALLS.WALLS_NONE
        Me.Super2d3dGraph1.XAxisColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.XAxisDividersCount = 0
        Me.Super2d3dGraph1.XAxisHeight = 1000
        Me.Super2d3dGraph1.XAxisLabelsRotated = False
        Me.Super2d3dGraph1.XAxisLabelsRotated90 = False
        Me.Super2d3dGraph1.XAxisNumericFormat = "N"
        Me.Super2d3dGraph1.XAxisScaleMaximum = 0.0!
        Me.Super2d3dGraph1.XAxisScaleMaximumDateTime = New Date(CType(0, Long))
        Me.Super2d3dGraph1.XAxisScaleMinimum = 0.0!
        Me.Super2d3dGraph1.XAxisScaleMinimumDateTime = New Date(CType(0, Long))
        Me.Super2d3dGraph1.XAxisScaleMode = Super2d3dGraphLibrary.SCALEMODE.SCALEMODE_FORCE_MINMAX
        Me.Super2d3dGraph1.XAxisTitle = ""
        Me.Super2d3dGraph1.XAxisTitleFont = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Super2d3dGraph1.XAxisValuesFont = New System.Drawing.Font("Arial", 12.0!)
        Me.Super2d3dGraph1.YAxisColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.YAxisDividersCount = 10
        Me.Super2d3dGraph1.YAxisIndicators = Nothing
        Me.Super2d3dGraph1.YAxisLabelsRotated = False
        Me.Super2d3dGraph1.YAxisLeftWidth = 0
        Me.Super2d3dGraph1.YAxisLocation = Super2d3dGraphLibrary.STYLEYAXISLOCATION.YAXIS_LEFT
        Me.Super2d3dGraph1.YAxisNumericFormat = "N"
        Me.Super2d3dGraph1.YAxisRightWidth = 0
        Me.Super2d3dGraph1.YAxisScaleMaximum = 0.0!
        Me.Super2d3dGraph1.YAxisScaleMinimum = 0.0!
        Me.Super2d3dGraph1.YAxisScaleMode = Super2d3dGraphLibrary.SCALEMODE.SCALEMODE_FORCE_MINMAX
        Me.Super2d3dGraph1.YAxisShowDividers = True
        Me.Super2d3dGraph1.YAxisTitle = ""
        Me.Super2d3dGraph1.YAxisTitleFont = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Super2d3dGraph1.YAxisValuesFont = New System.Drawing.Font("Arial", 12.0!)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BapriChiudi, Me.ToolStripSeparator1, Me.Btrasparente, Me.ToolStripSeparator3, Me.BotCerca, Me.ToolStripSeparator2, Me.BotStampa, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(128, 25)
        Me.ToolStrip1.TabIndex = 0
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'BotStampa
        '
        Me.BotStampa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BotStampa.Image = CType(resources.GetObject("BotStampa.Image"), System.Drawing.Image)
        Me.BotStampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BotStampa.Name = "BotStampa"
        Me.BotStampa.Size = New System.Drawing.Size(23, 22)
        Me.BotStampa.Text = "ToolStripButton1"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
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
        'FormVenditeSettimana
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(719, 385)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.VTIPOAPPLICAZIONE)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormVenditeSettimana"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Analisi Venduto su Ordinato"
        Me.ToolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.BoxRicerca.ResumeLayout(False)
        Me.BoxRicerca.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
