<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormChartOrdini
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormChartOrdini))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.BoXRicerca = New System.Windows.Forms.GroupBox()
        Me.VANNO = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.XdataFatturaFine = New System.Windows.Forms.DateTimePicker()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me._lblLabels_14 = New System.Windows.Forms.Label()
        Me._lblLabels_15 = New System.Windows.Forms.Label()
        Me.VCodCli2 = New System.Windows.Forms.TextBox()
        Me.VCodCli1 = New System.Windows.Forms.TextBox()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.XdataFatturaInizio = New System.Windows.Forms.DateTimePicker()
        Me.VDataPrevistaConsegna1 = New System.Windows.Forms.TextBox()
        Me.VDataPrevistaConsegna2 = New System.Windows.Forms.TextBox()
        Me.VTipDoc2 = New System.Windows.Forms.TextBox()
        Me.VTipDoc1 = New System.Windows.Forms.TextBox()
        Me.VBNrVostroRif2 = New System.Windows.Forms.TextBox()
        Me.VBNrVostroRif1 = New System.Windows.Forms.TextBox()
        Me.VnrDoc2 = New System.Windows.Forms.TextBox()
        Me.VnrDoc1 = New System.Windows.Forms.TextBox()
        Me.Super2d3dGraph1 = New Super2d3dGraphLibrary.Super2d3dGraph()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BapriChiudi = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btrasparente = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BotCerca = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.VTIPOAPPLICAZIONE = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolStripContainer1.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.BoXRicerca.SuspendLayout()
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
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.BoXRicerca)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Super2d3dGraph1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(833, 273)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(833, 320)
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
        Me.StatusStrip2.Size = New System.Drawing.Size(833, 22)
        Me.StatusStrip2.TabIndex = 2
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'BoXRicerca
        '
        Me.BoXRicerca.BackColor = System.Drawing.SystemColors.Control
        Me.BoXRicerca.Controls.Add(Me.VANNO)
        Me.BoXRicerca.Controls.Add(Me.Label1)
        Me.BoXRicerca.Controls.Add(Me.XdataFatturaFine)
        Me.BoXRicerca.Controls.Add(Me.Button4)
        Me.BoXRicerca.Controls.Add(Me.Button5)
        Me.BoXRicerca.Controls.Add(Me._lblLabels_14)
        Me.BoXRicerca.Controls.Add(Me._lblLabels_15)
        Me.BoXRicerca.Controls.Add(Me.VCodCli2)
        Me.BoXRicerca.Controls.Add(Me.VCodCli1)
        Me.BoXRicerca.Controls.Add(Me.Command3)
        Me.BoXRicerca.Controls.Add(Me.Command2)
        Me.BoXRicerca.Controls.Add(Me.Button3)
        Me.BoXRicerca.Controls.Add(Me.Label9)
        Me.BoXRicerca.Controls.Add(Me.Label5)
        Me.BoXRicerca.Controls.Add(Me.Label6)
        Me.BoXRicerca.Controls.Add(Me.Label7)
        Me.BoXRicerca.Controls.Add(Me.Label8)
        Me.BoXRicerca.Controls.Add(Me.Label10)
        Me.BoXRicerca.Controls.Add(Me.Label17)
        Me.BoXRicerca.Controls.Add(Me.Label18)
        Me.BoXRicerca.Controls.Add(Me.XdataFatturaInizio)
        Me.BoXRicerca.Controls.Add(Me.VDataPrevistaConsegna1)
        Me.BoXRicerca.Controls.Add(Me.VDataPrevistaConsegna2)
        Me.BoXRicerca.Controls.Add(Me.VTipDoc2)
        Me.BoXRicerca.Controls.Add(Me.VTipDoc1)
        Me.BoXRicerca.Controls.Add(Me.VBNrVostroRif2)
        Me.BoXRicerca.Controls.Add(Me.VBNrVostroRif1)
        Me.BoXRicerca.Controls.Add(Me.VnrDoc2)
        Me.BoXRicerca.Controls.Add(Me.VnrDoc1)
        Me.BoXRicerca.Location = New System.Drawing.Point(0, 0)
        Me.BoXRicerca.Name = "BoXRicerca"
        Me.BoXRicerca.Size = New System.Drawing.Size(833, 272)
        Me.BoXRicerca.TabIndex = 349
        Me.BoXRicerca.TabStop = False
        Me.BoXRicerca.Text = "Opzioni di Ricerca"
        Me.BoXRicerca.Visible = False
        '
        'VANNO
        '
        Me.VANNO.AcceptsReturn = True
        Me.VANNO.BackColor = System.Drawing.SystemColors.Window
        Me.VANNO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VANNO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VANNO.Location = New System.Drawing.Point(144, 56)
        Me.VANNO.MaxLength = 10
        Me.VANNO.Name = "VANNO"
        Me.VANNO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VANNO.Size = New System.Drawing.Size(81, 20)
        Me.VANNO.TabIndex = 427
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FloralWhite
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(129, 21)
        Me.Label1.TabIndex = 426
        Me.Label1.Text = " Anno di Riferimento"
        '
        'XdataFatturaFine
        '
        Me.XdataFatturaFine.CustomFormat = "dd/MM/yyyy"
        Me.XdataFatturaFine.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.XdataFatturaFine.Location = New System.Drawing.Point(624, 152)
        Me.XdataFatturaFine.Name = "XdataFatturaFine"
        Me.XdataFatturaFine.Size = New System.Drawing.Size(20, 20)
        Me.XdataFatturaFine.TabIndex = 413
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Location = New System.Drawing.Point(576, 88)
        Me.Button4.Name = "Button4"
        Me.Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button4.Size = New System.Drawing.Size(25, 21)
        Me.Button4.TabIndex = 412
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button5.Location = New System.Drawing.Point(176, 88)
        Me.Button5.Name = "Button5"
        Me.Button5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button5.Size = New System.Drawing.Size(25, 21)
        Me.Button5.TabIndex = 411
        Me.Button5.Text = "..."
        Me.Button5.UseVisualStyleBackColor = False
        '
        '_lblLabels_14
        '
        Me._lblLabels_14.BackColor = System.Drawing.Color.FloralWhite
        Me._lblLabels_14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblLabels_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLabels_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLabels_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_14.Location = New System.Drawing.Point(8, 184)
        Me._lblLabels_14.Name = "_lblLabels_14"
        Me._lblLabels_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLabels_14.Size = New System.Drawing.Size(129, 21)
        Me._lblLabels_14.TabIndex = 409
        Me._lblLabels_14.Text = " Cod. Cliente"
        '
        '_lblLabels_15
        '
        Me._lblLabels_15.BackColor = System.Drawing.Color.FloralWhite
        Me._lblLabels_15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblLabels_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLabels_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLabels_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_15.Location = New System.Drawing.Point(408, 184)
        Me._lblLabels_15.Name = "_lblLabels_15"
        Me._lblLabels_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLabels_15.Size = New System.Drawing.Size(129, 21)
        Me._lblLabels_15.TabIndex = 410
        Me._lblLabels_15.Text = " Cod. Cliente"
        '
        'VCodCli2
        '
        Me.VCodCli2.AcceptsReturn = True
        Me.VCodCli2.BackColor = System.Drawing.SystemColors.Window
        Me.VCodCli2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VCodCli2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VCodCli2.Location = New System.Drawing.Point(544, 184)
        Me.VCodCli2.MaxLength = 10
        Me.VCodCli2.Name = "VCodCli2"
        Me.VCodCli2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VCodCli2.Size = New System.Drawing.Size(81, 20)
        Me.VCodCli2.TabIndex = 407
        '
        'VCodCli1
        '
        Me.VCodCli1.AcceptsReturn = True
        Me.VCodCli1.BackColor = System.Drawing.SystemColors.Window
        Me.VCodCli1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VCodCli1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VCodCli1.Location = New System.Drawing.Point(144, 184)
        Me.VCodCli1.MaxLength = 10
        Me.VCodCli1.Name = "VCodCli1"
        Me.VCodCli1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VCodCli1.Size = New System.Drawing.Size(81, 20)
        Me.VCodCli1.TabIndex = 405
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(224, 184)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(25, 21)
        Me.Command3.TabIndex = 406
        Me.Command3.Text = "..."
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(624, 184)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(25, 21)
        Me.Command2.TabIndex = 408
        Me.Command2.Text = "..."
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(8, 216)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(96, 56)
        Me.Button3.TabIndex = 401
        Me.Button3.Text = "Cerca"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.MistyRose
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(129, 21)
        Me.Label9.TabIndex = 397
        Me.Label9.Text = " Limite Inferiore"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FloralWhite
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(129, 21)
        Me.Label5.TabIndex = 393
        Me.Label5.Text = " Tipo Ordine"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FloralWhite
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(408, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(129, 21)
        Me.Label6.TabIndex = 394
        Me.Label6.Text = " Tipo Ordine"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FloralWhite
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(129, 21)
        Me.Label7.TabIndex = 395
        Me.Label7.Text = " Nr. Ordine Cliente"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FloralWhite
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(408, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(129, 21)
        Me.Label8.TabIndex = 396
        Me.Label8.Text = " Nr. Ordine Cliente"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.MistyRose
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(408, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(129, 21)
        Me.Label10.TabIndex = 398
        Me.Label10.Text = " Limite Superiore"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FloralWhite
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(408, 152)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(129, 21)
        Me.Label17.TabIndex = 399
        Me.Label17.Text = " Data Prevista"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FloralWhite
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(8, 152)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(129, 21)
        Me.Label18.TabIndex = 400
        Me.Label18.Text = " Data Prevista"
        '
        'XdataFatturaInizio
        '
        Me.XdataFatturaInizio.CustomFormat = "dd/MM/yyyy"
        Me.XdataFatturaInizio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.XdataFatturaInizio.Location = New System.Drawing.Point(224, 152)
        Me.XdataFatturaInizio.Name = "XdataFatturaInizio"
        Me.XdataFatturaInizio.Size = New System.Drawing.Size(20, 20)
        Me.XdataFatturaInizio.TabIndex = 388
        '
        'VDataPrevistaConsegna1
        '
        Me.VDataPrevistaConsegna1.AcceptsReturn = True
        Me.VDataPrevistaConsegna1.BackColor = System.Drawing.SystemColors.Window
        Me.VDataPrevistaConsegna1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDataPrevistaConsegna1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDataPrevistaConsegna1.Location = New System.Drawing.Point(144, 152)
        Me.VDataPrevistaConsegna1.MaxLength = 10
        Me.VDataPrevistaConsegna1.Name = "VDataPrevistaConsegna1"
        Me.VDataPrevistaConsegna1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDataPrevistaConsegna1.Size = New System.Drawing.Size(81, 20)
        Me.VDataPrevistaConsegna1.TabIndex = 381
        '
        'VDataPrevistaConsegna2
        '
        Me.VDataPrevistaConsegna2.AcceptsReturn = True
        Me.VDataPrevistaConsegna2.BackColor = System.Drawing.SystemColors.Window
        Me.VDataPrevistaConsegna2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDataPrevistaConsegna2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDataPrevistaConsegna2.Location = New System.Drawing.Point(544, 152)
        Me.VDataPrevistaConsegna2.MaxLength = 10
        Me.VDataPrevistaConsegna2.Name = "VDataPrevistaConsegna2"
        Me.VDataPrevistaConsegna2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDataPrevistaConsegna2.Size = New System.Drawing.Size(81, 20)
        Me.VDataPrevistaConsegna2.TabIndex = 380
        '
        'VTipDoc2
        '
        Me.VTipDoc2.AcceptsReturn = True
        Me.VTipDoc2.BackColor = System.Drawing.SystemColors.Window
        Me.VTipDoc2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VTipDoc2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VTipDoc2.Location = New System.Drawing.Point(544, 88)
        Me.VTipDoc2.MaxLength = 10
        Me.VTipDoc2.Name = "VTipDoc2"
        Me.VTipDoc2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VTipDoc2.Size = New System.Drawing.Size(33, 20)
        Me.VTipDoc2.TabIndex = 379
        '
        'VTipDoc1
        '
        Me.VTipDoc1.AcceptsReturn = True
        Me.VTipDoc1.BackColor = System.Drawing.SystemColors.Window
        Me.VTipDoc1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VTipDoc1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VTipDoc1.Location = New System.Drawing.Point(144, 88)
        Me.VTipDoc1.MaxLength = 10
        Me.VTipDoc1.Name = "VTipDoc1"
        Me.VTipDoc1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VTipDoc1.Size = New System.Drawing.Size(33, 20)
        Me.VTipDoc1.TabIndex = 378
        '
        'VBNrVostroRif2
        '
        Me.VBNrVostroRif2.AcceptsReturn = True
        Me.VBNrVostroRif2.BackColor = System.Drawing.SystemColors.Window
        Me.VBNrVostroRif2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VBNrVostroRif2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VBNrVostroRif2.Location = New System.Drawing.Point(544, 124)
        Me.VBNrVostroRif2.MaxLength = 10
        Me.VBNrVostroRif2.Name = "VBNrVostroRif2"
        Me.VBNrVostroRif2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VBNrVostroRif2.Size = New System.Drawing.Size(81, 20)
        Me.VBNrVostroRif2.TabIndex = 353
        '
        'VBNrVostroRif1
        '
        Me.VBNrVostroRif1.AcceptsReturn = True
        Me.VBNrVostroRif1.BackColor = System.Drawing.SystemColors.Window
        Me.VBNrVostroRif1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VBNrVostroRif1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VBNrVostroRif1.Location = New System.Drawing.Point(144, 120)
        Me.VBNrVostroRif1.MaxLength = 10
        Me.VBNrVostroRif1.Name = "VBNrVostroRif1"
        Me.VBNrVostroRif1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VBNrVostroRif1.Size = New System.Drawing.Size(81, 20)
        Me.VBNrVostroRif1.TabIndex = 352
        '
        'VnrDoc2
        '
        Me.VnrDoc2.AcceptsReturn = True
        Me.VnrDoc2.BackColor = System.Drawing.SystemColors.Window
        Me.VnrDoc2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VnrDoc2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VnrDoc2.Location = New System.Drawing.Point(608, 88)
        Me.VnrDoc2.MaxLength = 10
        Me.VnrDoc2.Name = "VnrDoc2"
        Me.VnrDoc2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VnrDoc2.Size = New System.Drawing.Size(216, 20)
        Me.VnrDoc2.TabIndex = 351
        '
        'VnrDoc1
        '
        Me.VnrDoc1.AcceptsReturn = True
        Me.VnrDoc1.BackColor = System.Drawing.SystemColors.Window
        Me.VnrDoc1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VnrDoc1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VnrDoc1.Location = New System.Drawing.Point(208, 88)
        Me.VnrDoc1.MaxLength = 10
        Me.VnrDoc1.Name = "VnrDoc1"
        Me.VnrDoc1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VnrDoc1.Size = New System.Drawing.Size(160, 20)
        Me.VnrDoc1.TabIndex = 350
        '
        'Super2d3dGraph1
        '
        Me.Super2d3dGraph1.AutoRefresh = False
        Me.Super2d3dGraph1.BackStyle = Super2d3dGraphLibrary.STYLEBACKGROUND.Empty
        Me.Super2d3dGraph1.BorderColor = System.Drawing.SystemColors.Control
        Me.Super2d3dGraph1.BubbleMaxRadius = 100
        Me.Super2d3dGraph1.BuiltinDialogAllowed = True
        Me.Super2d3dGraph1.BuiltinDialogLanguage = Super2d3dGraphLibrary.LANGUAGE.English
        Me.Super2d3dGraph1.Calculation = Super2d3dGraphLibrary.CALCULATION.[Default]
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
        Me.Super2d3dGraph1.LegendAlignment = Super2d3dGraphLibrary.STYLEALIGNMENT.Far
        Me.Super2d3dGraph1.LegendBackColor = System.Drawing.Color.White
        Me.Super2d3dGraph1.LegendColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.LegendFont = New System.Drawing.Font("Arial", 12.0!)
        Me.Super2d3dGraph1.LegendText = "Legend"
        Me.Super2d3dGraph1.LicenseeIdentifier = "LICENSEE_ID_PLACEHOLDER"
        Me.Super2d3dGraph1.Location = New System.Drawing.Point(0, 0)
        Me.Super2d3dGraph1.MarginBottom = 20
        Me.Super2d3dGraph1.MarginLeft = 20
        Me.Super2d3dGraph1.MarginRight = 20
        Me.Super2d3dGraph1.MarginTop = 20
        Me.Super2d3dGraph1.MarkHighest = False
        Me.Super2d3dGraph1.MarkLowest = False
        Me.Super2d3dGraph1.Name = "Super2d3dGraph1"
        Me.Super2d3dGraph1.PointSize = 4
        Me.Super2d3dGraph1.PointStyle = Super2d3dGraphLibrary.STYLEPOINT.Empty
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
        Me.Super2d3dGraph1.Size = New System.Drawing.Size(833, 273)
        Me.Super2d3dGraph1.SlantX = 30.0!
        Me.Super2d3dGraph1.SlantY = 30.0!
        Me.Super2d3dGraph1.Style = Super2d3dGraphLibrary.STYLE2D3D.VerticalBar2D
        Me.Super2d3dGraph1.TabIndex = 350
        Me.Super2d3dGraph1.Thickness = 30
        Me.Super2d3dGraph1.Title = "Title"
        Me.Super2d3dGraph1.TitleColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.TitleFont = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Super2d3dGraph1.ValuesAlignment = System.Drawing.StringAlignment.Far
        Me.Super2d3dGraph1.ValuesBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Super2d3dGraph1.ValuesColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.ValuesFont = New System.Drawing.Font("Arial", 12.0!)
        Me.Super2d3dGraph1.ValuesFormat = "N"
        Me.Super2d3dGraph1.ValuesLocationStyle = Super2d3dGraphLibrary.STYLECAPTIONLOCATION.TopCenter
        Me.Super2d3dGraph1.ValuesStyle = Super2d3dGraphLibrary.STYLECAPTION.Absolute
        Me.Super2d3dGraph1.WallsBackColorPrincipal = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Super2d3dGraph1.WallsBackColorSecondary = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Super2d3dGraph1.WallsBackStyle = Super2d3dGraphLibrary.STYLEWALLBACKGROUND.Gradient
        Me.Super2d3dGraph1.WallStyle = Super2d3dGraphLibrary.STYLEWALLS.Linear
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
        Me.Super2d3dGraph1.XAxisScaleMode = Super2d3dGraphLibrary.SCALEMODE.Automatic
        Me.Super2d3dGraph1.XAxisTitle = ""
        Me.Super2d3dGraph1.XAxisTitleFont = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Super2d3dGraph1.XAxisValuesFont = New System.Drawing.Font("Arial", 12.0!)
        Me.Super2d3dGraph1.YAxisColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.YAxisDividersCount = CType(10, Long)
        Me.Super2d3dGraph1.YAxisIndicators = Nothing
        Me.Super2d3dGraph1.YAxisLabelsRotated = False
        Me.Super2d3dGraph1.YAxisLeftWidth = 0
        Me.Super2d3dGraph1.YAxisLocation = Super2d3dGraphLibrary.STYLEYAXISLOCATION.LeftCentered
        Me.Super2d3dGraph1.YAxisNumericFormat = "N"
        Me.Super2d3dGraph1.YAxisRightWidth = 0
        Me.Super2d3dGraph1.YAxisScaleMaximum = 0.0!
        Me.Super2d3dGraph1.YAxisScaleMinimum = 0.0!
        Me.Super2d3dGraph1.YAxisScaleMode = Super2d3dGraphLibrary.SCALEMODE.Automatic
        Me.Super2d3dGraph1.YAxisShowDividers = True
        Me.Super2d3dGraph1.YAxisTitle = ""
        Me.Super2d3dGraph1.YAxisTitleFont = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Super2d3dGraph1.YAxisValuesFont = New System.Drawing.Font("Arial", 12.0!)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BapriChiudi, Me.ToolStripSeparator1, Me.Btrasparente, Me.ToolStripSeparator3, Me.BotCerca, Me.ToolStripSeparator2})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(130, 25)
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
        'FormChartOrdini
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 320)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.VTIPOAPPLICAZIONE)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FormChartOrdini"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANALISI ORDINATO"
        Me.ToolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.BoXRicerca.ResumeLayout(False)
        Me.BoXRicerca.PerformLayout()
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
    Friend WithEvents BoXRicerca As System.Windows.Forms.GroupBox
    Friend WithEvents XdataFatturaFine As System.Windows.Forms.DateTimePicker
    Public WithEvents Button4 As System.Windows.Forms.Button
    Public WithEvents Button5 As System.Windows.Forms.Button
    Public WithEvents _lblLabels_14 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_15 As System.Windows.Forms.Label
    Public WithEvents VCodCli2 As System.Windows.Forms.TextBox
    Public WithEvents VCodCli1 As System.Windows.Forms.TextBox
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents XdataFatturaInizio As System.Windows.Forms.DateTimePicker
    Public WithEvents VDataPrevistaConsegna1 As System.Windows.Forms.TextBox
    Public WithEvents VDataPrevistaConsegna2 As System.Windows.Forms.TextBox
    Public WithEvents VTipDoc2 As System.Windows.Forms.TextBox
    Public WithEvents VTipDoc1 As System.Windows.Forms.TextBox
    Public WithEvents VBNrVostroRif2 As System.Windows.Forms.TextBox
    Public WithEvents VBNrVostroRif1 As System.Windows.Forms.TextBox
    Public WithEvents VnrDoc2 As System.Windows.Forms.TextBox
    Public WithEvents VnrDoc1 As System.Windows.Forms.TextBox
    Friend WithEvents Super2d3dGraph1 As Super2d3dGraphLibrary.Super2d3dGraph
    Public WithEvents VANNO As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
