<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCorrispettiviOrario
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.0R, 70.0R)
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(2.0R, 80.0R)
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(3.0R, 70.0R)
        Dim DataPoint4 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(4.0R, 85.0R)
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCorrispettiviOrario))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.BoxRicerca = New System.Windows.Forms.GroupBox()
        Me.VdesDeposito = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Vdeposito = New System.Windows.Forms.TextBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.VdesCli = New System.Windows.Forms.TextBox()
        Me.VdesStagione = New System.Windows.Forms.TextBox()
        Me.VdesMArca = New System.Windows.Forms.TextBox()
        Me.VDESCLASSE1 = New System.Windows.Forms.TextBox()
        Me.VDESCLASSE2 = New System.Windows.Forms.TextBox()
        Me.VDESCLASSE3 = New System.Windows.Forms.TextBox()
        Me.Vora2 = New System.Windows.Forms.NumericUpDown()
        Me.Vora1 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Vdata2 = New System.Windows.Forms.MaskedTextBox()
        Me.Vdata1 = New System.Windows.Forms.MaskedTextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.VANNO3 = New System.Windows.Forms.ComboBox()
        Me.VANNO2 = New System.Windows.Forms.ComboBox()
        Me.VANNO = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Vstagione = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Vmarca = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Vclasse3 = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Vclasse2 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Vclasse1 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CodParte1 = New System.Windows.Forms.TextBox()
        Me.Codparte2 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.VCodCli1 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BapriChiudi = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btrasparente = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BotCerca = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BotStampa = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BnuovaRicerca = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.VTIPOAPPLICAZIONE = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolStripContainer1.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.BoxRicerca.SuspendLayout()
        CType(Me.Vora2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vora1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Chart1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Chart2)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(811, 508)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(811, 555)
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
        Me.StatusStrip2.Size = New System.Drawing.Size(811, 22)
        Me.StatusStrip2.TabIndex = 2
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'BoxRicerca
        '
        Me.BoxRicerca.Controls.Add(Me.VdesDeposito)
        Me.BoxRicerca.Controls.Add(Me.Label28)
        Me.BoxRicerca.Controls.Add(Me.Vdeposito)
        Me.BoxRicerca.Controls.Add(Me.Button12)
        Me.BoxRicerca.Controls.Add(Me.VdesCli)
        Me.BoxRicerca.Controls.Add(Me.VdesStagione)
        Me.BoxRicerca.Controls.Add(Me.VdesMArca)
        Me.BoxRicerca.Controls.Add(Me.VDESCLASSE1)
        Me.BoxRicerca.Controls.Add(Me.VDESCLASSE2)
        Me.BoxRicerca.Controls.Add(Me.VDESCLASSE3)
        Me.BoxRicerca.Controls.Add(Me.Vora2)
        Me.BoxRicerca.Controls.Add(Me.Vora1)
        Me.BoxRicerca.Controls.Add(Me.Label4)
        Me.BoxRicerca.Controls.Add(Me.Label12)
        Me.BoxRicerca.Controls.Add(Me.Vdata2)
        Me.BoxRicerca.Controls.Add(Me.Vdata1)
        Me.BoxRicerca.Controls.Add(Me.Button6)
        Me.BoxRicerca.Controls.Add(Me.VANNO3)
        Me.BoxRicerca.Controls.Add(Me.VANNO2)
        Me.BoxRicerca.Controls.Add(Me.VANNO)
        Me.BoxRicerca.Controls.Add(Me.Label30)
        Me.BoxRicerca.Controls.Add(Me.Label29)
        Me.BoxRicerca.Controls.Add(Me.Label6)
        Me.BoxRicerca.Controls.Add(Me.Label11)
        Me.BoxRicerca.Controls.Add(Me.Vstagione)
        Me.BoxRicerca.Controls.Add(Me.Button10)
        Me.BoxRicerca.Controls.Add(Me.Label9)
        Me.BoxRicerca.Controls.Add(Me.Vmarca)
        Me.BoxRicerca.Controls.Add(Me.Button9)
        Me.BoxRicerca.Controls.Add(Me.Label10)
        Me.BoxRicerca.Controls.Add(Me.Vclasse3)
        Me.BoxRicerca.Controls.Add(Me.Button11)
        Me.BoxRicerca.Controls.Add(Me.Label7)
        Me.BoxRicerca.Controls.Add(Me.Vclasse2)
        Me.BoxRicerca.Controls.Add(Me.Button1)
        Me.BoxRicerca.Controls.Add(Me.Label27)
        Me.BoxRicerca.Controls.Add(Me.Vclasse1)
        Me.BoxRicerca.Controls.Add(Me.Button5)
        Me.BoxRicerca.Controls.Add(Me.Label1)
        Me.BoxRicerca.Controls.Add(Me.Label2)
        Me.BoxRicerca.Controls.Add(Me.CodParte1)
        Me.BoxRicerca.Controls.Add(Me.Codparte2)
        Me.BoxRicerca.Controls.Add(Me.Button2)
        Me.BoxRicerca.Controls.Add(Me.Button3)
        Me.BoxRicerca.Controls.Add(Me.Label3)
        Me.BoxRicerca.Controls.Add(Me.VCodCli1)
        Me.BoxRicerca.Controls.Add(Me.Button4)
        Me.BoxRicerca.Controls.Add(Me.Button8)
        Me.BoxRicerca.Controls.Add(Me.Button7)
        Me.BoxRicerca.Controls.Add(Me.Label26)
        Me.BoxRicerca.Controls.Add(Me.Label25)
        Me.BoxRicerca.Controls.Add(Me.Label5)
        Me.BoxRicerca.Controls.Add(Me.Label8)
        Me.BoxRicerca.Location = New System.Drawing.Point(0, 3)
        Me.BoxRicerca.Name = "BoxRicerca"
        Me.BoxRicerca.Size = New System.Drawing.Size(808, 502)
        Me.BoxRicerca.TabIndex = 347
        Me.BoxRicerca.TabStop = False
        Me.BoxRicerca.Text = "Opzioni di Ricerca"
        Me.BoxRicerca.Visible = False
        '
        'VdesDeposito
        '
        Me.VdesDeposito.AcceptsReturn = True
        Me.VdesDeposito.BackColor = System.Drawing.SystemColors.Window
        Me.VdesDeposito.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VdesDeposito.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VdesDeposito.Location = New System.Drawing.Point(376, 382)
        Me.VdesDeposito.MaxLength = 15
        Me.VdesDeposito.Name = "VdesDeposito"
        Me.VdesDeposito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VdesDeposito.Size = New System.Drawing.Size(360, 20)
        Me.VdesDeposito.TabIndex = 515
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FloralWhite
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(16, 381)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(129, 21)
        Me.Label28.TabIndex = 514
        Me.Label28.Text = " Deposito"
        '
        'Vdeposito
        '
        Me.Vdeposito.AcceptsReturn = True
        Me.Vdeposito.BackColor = System.Drawing.SystemColors.Window
        Me.Vdeposito.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vdeposito.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vdeposito.Location = New System.Drawing.Point(152, 381)
        Me.Vdeposito.MaxLength = 15
        Me.Vdeposito.Name = "Vdeposito"
        Me.Vdeposito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vdeposito.Size = New System.Drawing.Size(169, 20)
        Me.Vdeposito.TabIndex = 21
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.SystemColors.Control
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button12.Location = New System.Drawing.Point(320, 381)
        Me.Button12.Name = "Button12"
        Me.Button12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button12.Size = New System.Drawing.Size(25, 21)
        Me.Button12.TabIndex = 22
        Me.Button12.Text = "..."
        Me.Button12.UseVisualStyleBackColor = False
        '
        'VdesCli
        '
        Me.VdesCli.AcceptsReturn = True
        Me.VdesCli.BackColor = System.Drawing.SystemColors.Window
        Me.VdesCli.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VdesCli.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VdesCli.Location = New System.Drawing.Point(377, 157)
        Me.VdesCli.MaxLength = 15
        Me.VdesCli.Name = "VdesCli"
        Me.VdesCli.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VdesCli.Size = New System.Drawing.Size(360, 20)
        Me.VdesCli.TabIndex = 511
        '
        'VdesStagione
        '
        Me.VdesStagione.AcceptsReturn = True
        Me.VdesStagione.BackColor = System.Drawing.SystemColors.Window
        Me.VdesStagione.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VdesStagione.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VdesStagione.Location = New System.Drawing.Point(377, 352)
        Me.VdesStagione.MaxLength = 15
        Me.VdesStagione.Name = "VdesStagione"
        Me.VdesStagione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VdesStagione.Size = New System.Drawing.Size(360, 20)
        Me.VdesStagione.TabIndex = 510
        '
        'VdesMArca
        '
        Me.VdesMArca.AcceptsReturn = True
        Me.VdesMArca.BackColor = System.Drawing.SystemColors.Window
        Me.VdesMArca.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VdesMArca.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VdesMArca.Location = New System.Drawing.Point(377, 319)
        Me.VdesMArca.MaxLength = 15
        Me.VdesMArca.Name = "VdesMArca"
        Me.VdesMArca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VdesMArca.Size = New System.Drawing.Size(360, 20)
        Me.VdesMArca.TabIndex = 509
        '
        'VDESCLASSE1
        '
        Me.VDESCLASSE1.AcceptsReturn = True
        Me.VDESCLASSE1.BackColor = System.Drawing.SystemColors.Window
        Me.VDESCLASSE1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDESCLASSE1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDESCLASSE1.Location = New System.Drawing.Point(377, 286)
        Me.VDESCLASSE1.MaxLength = 15
        Me.VDESCLASSE1.Name = "VDESCLASSE1"
        Me.VDESCLASSE1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDESCLASSE1.Size = New System.Drawing.Size(360, 20)
        Me.VDESCLASSE1.TabIndex = 506
        '
        'VDESCLASSE2
        '
        Me.VDESCLASSE2.AcceptsReturn = True
        Me.VDESCLASSE2.BackColor = System.Drawing.SystemColors.Window
        Me.VDESCLASSE2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDESCLASSE2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDESCLASSE2.Location = New System.Drawing.Point(377, 252)
        Me.VDESCLASSE2.MaxLength = 15
        Me.VDESCLASSE2.Name = "VDESCLASSE2"
        Me.VDESCLASSE2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDESCLASSE2.Size = New System.Drawing.Size(360, 20)
        Me.VDESCLASSE2.TabIndex = 507
        '
        'VDESCLASSE3
        '
        Me.VDESCLASSE3.AcceptsReturn = True
        Me.VDESCLASSE3.BackColor = System.Drawing.SystemColors.Window
        Me.VDESCLASSE3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDESCLASSE3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDESCLASSE3.Location = New System.Drawing.Point(377, 217)
        Me.VDESCLASSE3.MaxLength = 15
        Me.VDESCLASSE3.Name = "VDESCLASSE3"
        Me.VDESCLASSE3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDESCLASSE3.Size = New System.Drawing.Size(360, 20)
        Me.VDESCLASSE3.TabIndex = 508
        '
        'Vora2
        '
        Me.Vora2.Location = New System.Drawing.Point(544, 123)
        Me.Vora2.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.Vora2.Name = "Vora2"
        Me.Vora2.Size = New System.Drawing.Size(38, 20)
        Me.Vora2.TabIndex = 6
        Me.Vora2.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Vora1
        '
        Me.Vora1.Location = New System.Drawing.Point(153, 123)
        Me.Vora1.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.Vora1.Name = "Vora1"
        Me.Vora1.Size = New System.Drawing.Size(38, 20)
        Me.Vora1.TabIndex = 5
        Me.Vora1.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FloralWhite
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(408, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(129, 21)
        Me.Label4.TabIndex = 497
        Me.Label4.Text = " A Orario"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FloralWhite
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(16, 122)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(129, 21)
        Me.Label12.TabIndex = 496
        Me.Label12.Text = " Da Orario "
        '
        'Vdata2
        '
        Me.Vdata2.Location = New System.Drawing.Point(544, 88)
        Me.Vdata2.Mask = "##/##"
        Me.Vdata2.Name = "Vdata2"
        Me.Vdata2.Size = New System.Drawing.Size(40, 20)
        Me.Vdata2.TabIndex = 4
        '
        'Vdata1
        '
        Me.Vdata1.Location = New System.Drawing.Point(152, 88)
        Me.Vdata1.Mask = "##/##"
        Me.Vdata1.Name = "Vdata1"
        Me.Vdata1.Size = New System.Drawing.Size(40, 20)
        Me.Vdata1.TabIndex = 3
        '
        'Button6
        '
        Me.Button6.Image = My.Resources.Resources.BarChart3d
        Me.Button6.Location = New System.Drawing.Point(16, 416)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(112, 80)
        Me.Button6.TabIndex = 493
        Me.Button6.UseVisualStyleBackColor = True
        '
        'VANNO3
        '
        Me.VANNO3.FormattingEnabled = True
        Me.VANNO3.Location = New System.Drawing.Point(632, 24)
        Me.VANNO3.Name = "VANNO3"
        Me.VANNO3.Size = New System.Drawing.Size(64, 21)
        Me.VANNO3.TabIndex = 2
        '
        'VANNO2
        '
        Me.VANNO2.FormattingEnabled = True
        Me.VANNO2.Location = New System.Drawing.Point(392, 24)
        Me.VANNO2.Name = "VANNO2"
        Me.VANNO2.Size = New System.Drawing.Size(64, 21)
        Me.VANNO2.TabIndex = 1
        '
        'VANNO
        '
        Me.VANNO.FormattingEnabled = True
        Me.VANNO.Location = New System.Drawing.Point(152, 24)
        Me.VANNO.Name = "VANNO"
        Me.VANNO.Size = New System.Drawing.Size(64, 21)
        Me.VANNO.TabIndex = 0
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FloralWhite
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(496, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(129, 21)
        Me.Label30.TabIndex = 489
        Me.Label30.Text = " Anno di Confronto 3"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FloralWhite
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(256, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(129, 21)
        Me.Label29.TabIndex = 488
        Me.Label29.Text = " Anno di Confronto 2"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FloralWhite
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(129, 21)
        Me.Label6.TabIndex = 487
        Me.Label6.Text = " Anno di Riferimento"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FloralWhite
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(16, 351)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(129, 21)
        Me.Label11.TabIndex = 486
        Me.Label11.Text = " Settore / Stagione"
        '
        'Vstagione
        '
        Me.Vstagione.AcceptsReturn = True
        Me.Vstagione.BackColor = System.Drawing.SystemColors.Window
        Me.Vstagione.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vstagione.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vstagione.Location = New System.Drawing.Point(152, 351)
        Me.Vstagione.MaxLength = 15
        Me.Vstagione.Name = "Vstagione"
        Me.Vstagione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vstagione.Size = New System.Drawing.Size(169, 20)
        Me.Vstagione.TabIndex = 19
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button10.Location = New System.Drawing.Point(320, 351)
        Me.Button10.Name = "Button10"
        Me.Button10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button10.Size = New System.Drawing.Size(25, 21)
        Me.Button10.TabIndex = 20
        Me.Button10.Text = "..."
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FloralWhite
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(16, 318)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(129, 21)
        Me.Label9.TabIndex = 483
        Me.Label9.Text = " Marca"
        '
        'Vmarca
        '
        Me.Vmarca.AcceptsReturn = True
        Me.Vmarca.BackColor = System.Drawing.SystemColors.Window
        Me.Vmarca.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vmarca.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vmarca.Location = New System.Drawing.Point(152, 318)
        Me.Vmarca.MaxLength = 15
        Me.Vmarca.Name = "Vmarca"
        Me.Vmarca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vmarca.Size = New System.Drawing.Size(169, 20)
        Me.Vmarca.TabIndex = 17
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button9.Location = New System.Drawing.Point(320, 318)
        Me.Button9.Name = "Button9"
        Me.Button9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button9.Size = New System.Drawing.Size(25, 21)
        Me.Button9.TabIndex = 18
        Me.Button9.Text = "..."
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FloralWhite
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(16, 217)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(129, 21)
        Me.Label10.TabIndex = 480
        Me.Label10.Text = " Categoria 3"
        '
        'Vclasse3
        '
        Me.Vclasse3.AcceptsReturn = True
        Me.Vclasse3.BackColor = System.Drawing.SystemColors.Window
        Me.Vclasse3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vclasse3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vclasse3.Location = New System.Drawing.Point(152, 217)
        Me.Vclasse3.MaxLength = 15
        Me.Vclasse3.Name = "Vclasse3"
        Me.Vclasse3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vclasse3.Size = New System.Drawing.Size(169, 20)
        Me.Vclasse3.TabIndex = 11
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.SystemColors.Control
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button11.Location = New System.Drawing.Point(320, 217)
        Me.Button11.Name = "Button11"
        Me.Button11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button11.Size = New System.Drawing.Size(25, 21)
        Me.Button11.TabIndex = 12
        Me.Button11.Text = "..."
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FloralWhite
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 251)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(129, 21)
        Me.Label7.TabIndex = 477
        Me.Label7.Text = " Categoria 2"
        '
        'Vclasse2
        '
        Me.Vclasse2.AcceptsReturn = True
        Me.Vclasse2.BackColor = System.Drawing.SystemColors.Window
        Me.Vclasse2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vclasse2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vclasse2.Location = New System.Drawing.Point(152, 251)
        Me.Vclasse2.MaxLength = 15
        Me.Vclasse2.Name = "Vclasse2"
        Me.Vclasse2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vclasse2.Size = New System.Drawing.Size(169, 20)
        Me.Vclasse2.TabIndex = 13
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(320, 251)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(25, 21)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FloralWhite
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(16, 285)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(129, 21)
        Me.Label27.TabIndex = 474
        Me.Label27.Text = " Categoria 1"
        '
        'Vclasse1
        '
        Me.Vclasse1.AcceptsReturn = True
        Me.Vclasse1.BackColor = System.Drawing.SystemColors.Window
        Me.Vclasse1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vclasse1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vclasse1.Location = New System.Drawing.Point(152, 285)
        Me.Vclasse1.MaxLength = 15
        Me.Vclasse1.Name = "Vclasse1"
        Me.Vclasse1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vclasse1.Size = New System.Drawing.Size(169, 20)
        Me.Vclasse1.TabIndex = 15
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button5.Location = New System.Drawing.Point(320, 285)
        Me.Button5.Name = "Button5"
        Me.Button5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button5.Size = New System.Drawing.Size(25, 21)
        Me.Button5.TabIndex = 16
        Me.Button5.Text = "..."
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FloralWhite
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 188)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(129, 21)
        Me.Label1.TabIndex = 472
        Me.Label1.Text = " Cod. Articolo "
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FloralWhite
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(408, 188)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(129, 21)
        Me.Label2.TabIndex = 473
        Me.Label2.Text = " Cod. Articolo "
        '
        'CodParte1
        '
        Me.CodParte1.AcceptsReturn = True
        Me.CodParte1.BackColor = System.Drawing.SystemColors.Window
        Me.CodParte1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CodParte1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CodParte1.Location = New System.Drawing.Point(152, 188)
        Me.CodParte1.MaxLength = 15
        Me.CodParte1.Name = "CodParte1"
        Me.CodParte1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodParte1.Size = New System.Drawing.Size(169, 20)
        Me.CodParte1.TabIndex = 9
        '
        'Codparte2
        '
        Me.Codparte2.AcceptsReturn = True
        Me.Codparte2.BackColor = System.Drawing.SystemColors.Window
        Me.Codparte2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Codparte2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Codparte2.Location = New System.Drawing.Point(544, 188)
        Me.Codparte2.MaxLength = 15
        Me.Codparte2.Name = "Codparte2"
        Me.Codparte2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Codparte2.Size = New System.Drawing.Size(169, 20)
        Me.Codparte2.TabIndex = 11
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(320, 188)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(25, 21)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(712, 188)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(25, 21)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FloralWhite
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 156)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(129, 21)
        Me.Label3.TabIndex = 471
        Me.Label3.Text = " Cod. Fornitore"
        '
        'VCodCli1
        '
        Me.VCodCli1.AcceptsReturn = True
        Me.VCodCli1.BackColor = System.Drawing.SystemColors.Window
        Me.VCodCli1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VCodCli1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VCodCli1.Location = New System.Drawing.Point(152, 156)
        Me.VCodCli1.MaxLength = 10
        Me.VCodCli1.Name = "VCodCli1"
        Me.VCodCli1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VCodCli1.Size = New System.Drawing.Size(81, 20)
        Me.VCodCli1.TabIndex = 7
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Location = New System.Drawing.Point(232, 156)
        Me.Button4.Name = "Button4"
        Me.Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button4.Size = New System.Drawing.Size(25, 21)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.Image = My.Resources.Resources._3DSpine
        Me.Button8.Location = New System.Drawing.Point(288, 416)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(112, 80)
        Me.Button8.TabIndex = 433
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Image = My.Resources.Resources.linechart
        Me.Button7.Location = New System.Drawing.Point(152, 416)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(112, 80)
        Me.Button7.TabIndex = 432
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FloralWhite
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(408, 88)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(129, 21)
        Me.Label26.TabIndex = 427
        Me.Label26.Text = " A Giorno/Mese"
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
        Me.Label25.Text = " Da Giorno/Mese"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.MistyRose
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(129, 21)
        Me.Label5.TabIndex = 397
        Me.Label5.Text = " Limite Inferiore"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.MistyRose
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(408, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(129, 21)
        Me.Label8.TabIndex = 398
        Me.Label8.Text = " Limite Superiore"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Series1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Series1.ChartArea = "Default"
        Series1.Color = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        Series1.Legend = "Default"
        Series1.Name = "Series1"
        Series1.Points.Add(DataPoint1)
        Series1.Points.Add(DataPoint2)
        Series1.Points.Add(DataPoint3)
        Series1.Points.Add(DataPoint4)
        Series1.ShadowColor = System.Drawing.Color.Transparent
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series1.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(811, 508)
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
        Series2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Series2.ChartArea = "Default"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series2.Legend = "Default"
        Series2.Name = "Series1"
        Series2.ShadowColor = System.Drawing.Color.Black
        Series3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Series3.ChartArea = "Default"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series3.Color = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(10, Byte), Integer))
        Series3.Legend = "Default"
        Series3.Name = "Series2"
        Series3.ShadowColor = System.Drawing.Color.Black
        Me.Chart2.Series.Add(Series2)
        Me.Chart2.Series.Add(Series3)
        Me.Chart2.Size = New System.Drawing.Size(811, 508)
        Me.Chart2.TabIndex = 12
        Title2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Title2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Title2.Name = "Title1"
        Title2.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Title2.ShadowOffset = 3
        Title2.Text = "Venduto Mensile"
        Me.Chart2.Titles.Add(Title2)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BapriChiudi, Me.ToolStripSeparator1, Me.Btrasparente, Me.ToolStripSeparator3, Me.BotCerca, Me.ToolStripSeparator2, Me.BotStampa, Me.ToolStripSeparator4, Me.BnuovaRicerca, Me.ToolStripSeparator5})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(134, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'BapriChiudi
        '
        Me.BapriChiudi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BapriChiudi.Image = My.Resources.Resources.up
        Me.BapriChiudi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BapriChiudi.Name = "BapriChiudi"
        Me.BapriChiudi.Size = New System.Drawing.Size(23, 22)
        Me.BapriChiudi.Text = "Minimizza Finestra"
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
        Me.Btrasparente.ToolTipText = "Finestra Trasparente"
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
        Me.BotCerca.ToolTipText = "Parametri di Ricerca"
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
        Me.BotStampa.ToolTipText = "Stampa Grafico"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'BnuovaRicerca
        '
        Me.BnuovaRicerca.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BnuovaRicerca.Image = CType(resources.GetObject("BnuovaRicerca.Image"), System.Drawing.Image)
        Me.BnuovaRicerca.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BnuovaRicerca.Name = "BnuovaRicerca"
        Me.BnuovaRicerca.Size = New System.Drawing.Size(23, 22)
        Me.BnuovaRicerca.Text = "ToolStripButton1"
        Me.BnuovaRicerca.ToolTipText = "Nuova Ricerca - Sbianca tutti i parametri di ricerca"
        Me.BnuovaRicerca.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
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
        'FormCorrispettiviOrario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(811, 555)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.VTIPOAPPLICAZIONE)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormCorrispettiviOrario"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Analisi Venduto per Fascia Oraria"
        Me.ToolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.BoxRicerca.ResumeLayout(False)
        Me.BoxRicerca.PerformLayout()
        CType(Me.Vora2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vora1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents BoxRicerca As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Private WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Private WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents BotStampa As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Vstagione As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Vmarca As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Vclasse3 As System.Windows.Forms.TextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Vclasse2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Vclasse1 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CodParte1 As System.Windows.Forms.TextBox
    Friend WithEvents Codparte2 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents VCodCli1 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents VANNO3 As System.Windows.Forms.ComboBox
    Friend WithEvents VANNO2 As System.Windows.Forms.ComboBox
    Friend WithEvents VANNO As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Vdata2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Vdata1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Vora1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Vora2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents VdesCli As System.Windows.Forms.TextBox
    Friend WithEvents VdesStagione As System.Windows.Forms.TextBox
    Friend WithEvents VdesMArca As System.Windows.Forms.TextBox
    Friend WithEvents VDESCLASSE1 As System.Windows.Forms.TextBox
    Friend WithEvents VDESCLASSE2 As System.Windows.Forms.TextBox
    Friend WithEvents VDESCLASSE3 As System.Windows.Forms.TextBox
    Friend WithEvents VdesDeposito As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Vdeposito As System.Windows.Forms.TextBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents BnuovaRicerca As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
End Class
