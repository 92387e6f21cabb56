<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDOCUMENTI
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDOCUMENTI))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.BoXRicerca = New System.Windows.Forms.GroupBox()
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ChPagatiVis = New System.Windows.Forms.CheckBox()
        Me.XdataFatturaInizio = New System.Windows.Forms.DateTimePicker()
        Me.ChDaPagareVis = New System.Windows.Forms.CheckBox()
        Me.XdataFine = New System.Windows.Forms.DateTimePicker()
        Me.xDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.VDataFattura1 = New System.Windows.Forms.TextBox()
        Me.VDataFattura2 = New System.Windows.Forms.TextBox()
        Me.VTipDoc2 = New System.Windows.Forms.TextBox()
        Me.VTipDoc1 = New System.Windows.Forms.TextBox()
        Me.VNrFattura2 = New System.Windows.Forms.TextBox()
        Me.VNrFattura1 = New System.Windows.Forms.TextBox()
        Me.VnrDoc2 = New System.Windows.Forms.TextBox()
        Me.VnrDoc1 = New System.Windows.Forms.TextBox()
        Me.VDTADOC2 = New System.Windows.Forms.TextBox()
        Me.VDTADOC1 = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BapriChiudi = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btrasparente = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BotCerca = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.VTIPOAPPLICAZIONE = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolStripContainer1.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.BoXRicerca.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.DataGridView1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(840, 279)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(840, 326)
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
        Me.StatusStrip2.Size = New System.Drawing.Size(840, 22)
        Me.StatusStrip2.TabIndex = 2
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'BoXRicerca
        '
        Me.BoXRicerca.BackColor = System.Drawing.SystemColors.Control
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
        Me.BoXRicerca.Controls.Add(Me.Label3)
        Me.BoXRicerca.Controls.Add(Me.Label4)
        Me.BoXRicerca.Controls.Add(Me.Label5)
        Me.BoXRicerca.Controls.Add(Me.Label6)
        Me.BoXRicerca.Controls.Add(Me.Label7)
        Me.BoXRicerca.Controls.Add(Me.Label8)
        Me.BoXRicerca.Controls.Add(Me.Label10)
        Me.BoXRicerca.Controls.Add(Me.Label17)
        Me.BoXRicerca.Controls.Add(Me.Label18)
        Me.BoXRicerca.Controls.Add(Me.ChPagatiVis)
        Me.BoXRicerca.Controls.Add(Me.XdataFatturaInizio)
        Me.BoXRicerca.Controls.Add(Me.ChDaPagareVis)
        Me.BoXRicerca.Controls.Add(Me.XdataFine)
        Me.BoXRicerca.Controls.Add(Me.xDataInizio)
        Me.BoXRicerca.Controls.Add(Me.VDataFattura1)
        Me.BoXRicerca.Controls.Add(Me.VDataFattura2)
        Me.BoXRicerca.Controls.Add(Me.VTipDoc2)
        Me.BoXRicerca.Controls.Add(Me.VTipDoc1)
        Me.BoXRicerca.Controls.Add(Me.VNrFattura2)
        Me.BoXRicerca.Controls.Add(Me.VNrFattura1)
        Me.BoXRicerca.Controls.Add(Me.VnrDoc2)
        Me.BoXRicerca.Controls.Add(Me.VnrDoc1)
        Me.BoXRicerca.Controls.Add(Me.VDTADOC2)
        Me.BoXRicerca.Controls.Add(Me.VDTADOC1)
        Me.BoXRicerca.Location = New System.Drawing.Point(1, 0)
        Me.BoXRicerca.Name = "BoXRicerca"
        Me.BoXRicerca.Size = New System.Drawing.Size(832, 272)
        Me.BoXRicerca.TabIndex = 348
        Me.BoXRicerca.TabStop = False
        Me.BoXRicerca.Text = "Opzioni di Ricerca"
        Me.BoXRicerca.Visible = False
        '
        'XdataFatturaFine
        '
        Me.XdataFatturaFine.CustomFormat = "dd/MM/yyyy"
        Me.XdataFatturaFine.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.XdataFatturaFine.Location = New System.Drawing.Point(624, 148)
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
        Me.Button4.Location = New System.Drawing.Point(576, 84)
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
        Me.Button5.Location = New System.Drawing.Point(176, 84)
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
        Me._lblLabels_14.Location = New System.Drawing.Point(8, 180)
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
        Me._lblLabels_15.Location = New System.Drawing.Point(408, 180)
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
        Me.VCodCli2.Location = New System.Drawing.Point(544, 180)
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
        Me.VCodCli1.Location = New System.Drawing.Point(144, 180)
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
        Me.Command3.Location = New System.Drawing.Point(224, 180)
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
        Me.Command2.Location = New System.Drawing.Point(624, 180)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(25, 21)
        Me.Command2.TabIndex = 408
        Me.Command2.Text = "..."
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.ricerca1
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(8, 208)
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
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FloralWhite
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(129, 21)
        Me.Label3.TabIndex = 391
        Me.Label3.Text = " Data Documento"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FloralWhite
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(408, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(129, 21)
        Me.Label4.TabIndex = 392
        Me.Label4.Text = " Data Documento"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FloralWhite
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(129, 21)
        Me.Label5.TabIndex = 393
        Me.Label5.Text = " Documento"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FloralWhite
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(408, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(129, 21)
        Me.Label6.TabIndex = 394
        Me.Label6.Text = " Documento"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FloralWhite
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(129, 21)
        Me.Label7.TabIndex = 395
        Me.Label7.Text = " Numero Fattura"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FloralWhite
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(408, 116)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(129, 21)
        Me.Label8.TabIndex = 396
        Me.Label8.Text = " Numero Fattura"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.MistyRose
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(408, 28)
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
        Me.Label17.Location = New System.Drawing.Point(408, 148)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(129, 21)
        Me.Label17.TabIndex = 399
        Me.Label17.Text = " Data Fattura"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FloralWhite
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(8, 144)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(129, 21)
        Me.Label18.TabIndex = 400
        Me.Label18.Text = " Data Fattura"
        '
        'ChPagatiVis
        '
        Me.ChPagatiVis.AutoSize = True
        Me.ChPagatiVis.Location = New System.Drawing.Point(592, 224)
        Me.ChPagatiVis.Name = "ChPagatiVis"
        Me.ChPagatiVis.Size = New System.Drawing.Size(151, 17)
        Me.ChPagatiVis.TabIndex = 345
        Me.ChPagatiVis.Text = "Cerca documenti Incassati"
        Me.ChPagatiVis.UseVisualStyleBackColor = True
        '
        'XdataFatturaInizio
        '
        Me.XdataFatturaInizio.CustomFormat = "dd/MM/yyyy"
        Me.XdataFatturaInizio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.XdataFatturaInizio.Location = New System.Drawing.Point(224, 147)
        Me.XdataFatturaInizio.Name = "XdataFatturaInizio"
        Me.XdataFatturaInizio.Size = New System.Drawing.Size(20, 20)
        Me.XdataFatturaInizio.TabIndex = 388
        '
        'ChDaPagareVis
        '
        Me.ChDaPagareVis.AutoSize = True
        Me.ChDaPagareVis.Location = New System.Drawing.Point(408, 224)
        Me.ChDaPagareVis.Name = "ChDaPagareVis"
        Me.ChDaPagareVis.Size = New System.Drawing.Size(170, 17)
        Me.ChDaPagareVis.TabIndex = 344
        Me.ChDaPagareVis.Text = "Cerca documenti da Incassare"
        Me.ChDaPagareVis.UseVisualStyleBackColor = True
        '
        'XdataFine
        '
        Me.XdataFine.CustomFormat = "dd/MM/yyyy"
        Me.XdataFine.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.XdataFine.Location = New System.Drawing.Point(624, 55)
        Me.XdataFine.Name = "XdataFine"
        Me.XdataFine.Size = New System.Drawing.Size(20, 20)
        Me.XdataFine.TabIndex = 387
        '
        'xDataInizio
        '
        Me.xDataInizio.CustomFormat = "dd/MM/yyyy"
        Me.xDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.xDataInizio.Location = New System.Drawing.Point(224, 51)
        Me.xDataInizio.Name = "xDataInizio"
        Me.xDataInizio.Size = New System.Drawing.Size(20, 20)
        Me.xDataInizio.TabIndex = 386
        '
        'VDataFattura1
        '
        Me.VDataFattura1.AcceptsReturn = True
        Me.VDataFattura1.BackColor = System.Drawing.SystemColors.Window
        Me.VDataFattura1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDataFattura1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDataFattura1.Location = New System.Drawing.Point(144, 148)
        Me.VDataFattura1.MaxLength = 10
        Me.VDataFattura1.Name = "VDataFattura1"
        Me.VDataFattura1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDataFattura1.Size = New System.Drawing.Size(81, 20)
        Me.VDataFattura1.TabIndex = 381
        '
        'VDataFattura2
        '
        Me.VDataFattura2.AcceptsReturn = True
        Me.VDataFattura2.BackColor = System.Drawing.SystemColors.Window
        Me.VDataFattura2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDataFattura2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDataFattura2.Location = New System.Drawing.Point(544, 148)
        Me.VDataFattura2.MaxLength = 10
        Me.VDataFattura2.Name = "VDataFattura2"
        Me.VDataFattura2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDataFattura2.Size = New System.Drawing.Size(81, 20)
        Me.VDataFattura2.TabIndex = 380
        '
        'VTipDoc2
        '
        Me.VTipDoc2.AcceptsReturn = True
        Me.VTipDoc2.BackColor = System.Drawing.SystemColors.Window
        Me.VTipDoc2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VTipDoc2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VTipDoc2.Location = New System.Drawing.Point(544, 84)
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
        Me.VTipDoc1.Location = New System.Drawing.Point(144, 84)
        Me.VTipDoc1.MaxLength = 10
        Me.VTipDoc1.Name = "VTipDoc1"
        Me.VTipDoc1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VTipDoc1.Size = New System.Drawing.Size(33, 20)
        Me.VTipDoc1.TabIndex = 378
        '
        'VNrFattura2
        '
        Me.VNrFattura2.AcceptsReturn = True
        Me.VNrFattura2.BackColor = System.Drawing.SystemColors.Window
        Me.VNrFattura2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VNrFattura2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VNrFattura2.Location = New System.Drawing.Point(544, 120)
        Me.VNrFattura2.MaxLength = 10
        Me.VNrFattura2.Name = "VNrFattura2"
        Me.VNrFattura2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VNrFattura2.Size = New System.Drawing.Size(81, 20)
        Me.VNrFattura2.TabIndex = 353
        '
        'VNrFattura1
        '
        Me.VNrFattura1.AcceptsReturn = True
        Me.VNrFattura1.BackColor = System.Drawing.SystemColors.Window
        Me.VNrFattura1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VNrFattura1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VNrFattura1.Location = New System.Drawing.Point(144, 116)
        Me.VNrFattura1.MaxLength = 10
        Me.VNrFattura1.Name = "VNrFattura1"
        Me.VNrFattura1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VNrFattura1.Size = New System.Drawing.Size(81, 20)
        Me.VNrFattura1.TabIndex = 352
        '
        'VnrDoc2
        '
        Me.VnrDoc2.AcceptsReturn = True
        Me.VnrDoc2.BackColor = System.Drawing.SystemColors.Window
        Me.VnrDoc2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VnrDoc2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VnrDoc2.Location = New System.Drawing.Point(608, 84)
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
        Me.VnrDoc1.Location = New System.Drawing.Point(208, 84)
        Me.VnrDoc1.MaxLength = 10
        Me.VnrDoc1.Name = "VnrDoc1"
        Me.VnrDoc1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VnrDoc1.Size = New System.Drawing.Size(160, 20)
        Me.VnrDoc1.TabIndex = 350
        '
        'VDTADOC2
        '
        Me.VDTADOC2.AcceptsReturn = True
        Me.VDTADOC2.BackColor = System.Drawing.SystemColors.Window
        Me.VDTADOC2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDTADOC2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDTADOC2.Location = New System.Drawing.Point(544, 56)
        Me.VDTADOC2.MaxLength = 10
        Me.VDTADOC2.Name = "VDTADOC2"
        Me.VDTADOC2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDTADOC2.Size = New System.Drawing.Size(81, 20)
        Me.VDTADOC2.TabIndex = 349
        '
        'VDTADOC1
        '
        Me.VDTADOC1.AcceptsReturn = True
        Me.VDTADOC1.BackColor = System.Drawing.SystemColors.Window
        Me.VDTADOC1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDTADOC1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDTADOC1.Location = New System.Drawing.Point(144, 52)
        Me.VDTADOC1.MaxLength = 10
        Me.VDTADOC1.Name = "VDTADOC1"
        Me.VDTADOC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDTADOC1.Size = New System.Drawing.Size(81, 20)
        Me.VDTADOC1.TabIndex = 348
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(840, 279)
        Me.DataGridView1.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BapriChiudi, Me.ToolStripSeparator1, Me.Btrasparente, Me.ToolStripSeparator2, Me.BotCerca, Me.ToolStripSeparator3})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(99, 25)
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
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
        'FormDOCUMENTI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 326)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.VTIPOAPPLICAZIONE)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormDOCUMENTI"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DOCUMENTI DI VENDITA"
        Me.ToolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.BoXRicerca.ResumeLayout(False)
        Me.BoXRicerca.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BotCerca As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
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
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ChPagatiVis As System.Windows.Forms.CheckBox
    Friend WithEvents XdataFatturaInizio As System.Windows.Forms.DateTimePicker
    Friend WithEvents ChDaPagareVis As System.Windows.Forms.CheckBox
    Friend WithEvents XdataFine As System.Windows.Forms.DateTimePicker
    Friend WithEvents xDataInizio As System.Windows.Forms.DateTimePicker
    Public WithEvents VDataFattura1 As System.Windows.Forms.TextBox
    Public WithEvents VDataFattura2 As System.Windows.Forms.TextBox
    Public WithEvents VTipDoc2 As System.Windows.Forms.TextBox
    Public WithEvents VTipDoc1 As System.Windows.Forms.TextBox
    Public WithEvents VNrFattura2 As System.Windows.Forms.TextBox
    Public WithEvents VNrFattura1 As System.Windows.Forms.TextBox
    Public WithEvents VnrDoc2 As System.Windows.Forms.TextBox
    Public WithEvents VnrDoc1 As System.Windows.Forms.TextBox
    Public WithEvents VDTADOC2 As System.Windows.Forms.TextBox
    Public WithEvents VDTADOC1 As System.Windows.Forms.TextBox

End Class
