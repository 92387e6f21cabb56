<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAcquistatoDaPagare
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAcquistatoDaPagare))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.BoxRicerca = New System.Windows.Forms.GroupBox()
        Me.VANNO = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.VCodCli2 = New System.Windows.Forms.TextBox()
        Me.VCodCli1 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.VDAFTotale = New System.Windows.Forms.TextBox()
        Me.VDAIncassare12 = New System.Windows.Forms.TextBox()
        Me.VDAIncassare11 = New System.Windows.Forms.TextBox()
        Me.VDAIncassare10 = New System.Windows.Forms.TextBox()
        Me.VDAIncassare9 = New System.Windows.Forms.TextBox()
        Me.VDAIncassare8 = New System.Windows.Forms.TextBox()
        Me.VDAIncassare7 = New System.Windows.Forms.TextBox()
        Me.VDAIncassare6 = New System.Windows.Forms.TextBox()
        Me.VDAIncassare5 = New System.Windows.Forms.TextBox()
        Me.VDAIncassare4 = New System.Windows.Forms.TextBox()
        Me.VDAIncassare3 = New System.Windows.Forms.TextBox()
        Me.VDAIncassare2 = New System.Windows.Forms.TextBox()
        Me.VDAIncassare1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.VIncassatoTotale = New System.Windows.Forms.TextBox()
        Me.VFattuartoTOTALE = New System.Windows.Forms.TextBox()
        Me.Vincassato12 = New System.Windows.Forms.TextBox()
        Me.VFattuarto12 = New System.Windows.Forms.TextBox()
        Me.Vincassato11 = New System.Windows.Forms.TextBox()
        Me.VFattuarto11 = New System.Windows.Forms.TextBox()
        Me.Vincassato10 = New System.Windows.Forms.TextBox()
        Me.VFattuarto10 = New System.Windows.Forms.TextBox()
        Me.Vincassato9 = New System.Windows.Forms.TextBox()
        Me.VFattuarto9 = New System.Windows.Forms.TextBox()
        Me.Vincassato8 = New System.Windows.Forms.TextBox()
        Me.VFattuarto8 = New System.Windows.Forms.TextBox()
        Me.Vincassato7 = New System.Windows.Forms.TextBox()
        Me.VFattuarto7 = New System.Windows.Forms.TextBox()
        Me.Vincassato6 = New System.Windows.Forms.TextBox()
        Me.VFattuarto6 = New System.Windows.Forms.TextBox()
        Me.Vincassato5 = New System.Windows.Forms.TextBox()
        Me.VFattuarto5 = New System.Windows.Forms.TextBox()
        Me.Vincassato4 = New System.Windows.Forms.TextBox()
        Me.VFattuarto4 = New System.Windows.Forms.TextBox()
        Me.Vincassato3 = New System.Windows.Forms.TextBox()
        Me.VFattuarto3 = New System.Windows.Forms.TextBox()
        Me.Vincassato2 = New System.Windows.Forms.TextBox()
        Me.VFattuarto2 = New System.Windows.Forms.TextBox()
        Me.Vincassato1 = New System.Windows.Forms.TextBox()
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
        Me.VFattuarto1 = New System.Windows.Forms.TextBox()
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
        Me.BoxRicerca.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(845, 513)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(845, 560)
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
        Me.StatusStrip2.Size = New System.Drawing.Size(845, 22)
        Me.StatusStrip2.TabIndex = 2
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'BoxRicerca
        '
        Me.BoxRicerca.Controls.Add(Me.VANNO)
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
        Me.BoxRicerca.Size = New System.Drawing.Size(840, 232)
        Me.BoxRicerca.TabIndex = 347
        Me.BoxRicerca.TabStop = False
        Me.BoxRicerca.Text = "Opzioni di Ricerca"
        Me.BoxRicerca.Visible = False
        '
        'VANNO
        '
        Me.VANNO.AcceptsReturn = True
        Me.VANNO.BackColor = System.Drawing.SystemColors.Window
        Me.VANNO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VANNO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VANNO.Location = New System.Drawing.Point(144, 59)
        Me.VANNO.MaxLength = 10
        Me.VANNO.Name = "VANNO"
        Me.VANNO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VANNO.Size = New System.Drawing.Size(81, 20)
        Me.VANNO.TabIndex = 425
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
        Me.Label3.Text = " Cod. Fornitore"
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
        Me.Label4.Text = " Cod. Fornitore"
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
        Me.Label6.Location = New System.Drawing.Point(8, 59)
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
        Me.Label8.Location = New System.Drawing.Point(408, 32)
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
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label24)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1MinSize = 400
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Super2d3dGraph1)
        Me.SplitContainer1.Size = New System.Drawing.Size(845, 513)
        Me.SplitContainer1.SplitterDistance = 400
        Me.SplitContainer1.TabIndex = 348
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(16, 392)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(353, 13)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "L'analisi viene effettuata sulla base dello scadenziario pagamenti Fornitori."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.VDAFTotale)
        Me.GroupBox1.Controls.Add(Me.VDAIncassare12)
        Me.GroupBox1.Controls.Add(Me.VDAIncassare11)
        Me.GroupBox1.Controls.Add(Me.VDAIncassare10)
        Me.GroupBox1.Controls.Add(Me.VDAIncassare9)
        Me.GroupBox1.Controls.Add(Me.VDAIncassare8)
        Me.GroupBox1.Controls.Add(Me.VDAIncassare7)
        Me.GroupBox1.Controls.Add(Me.VDAIncassare6)
        Me.GroupBox1.Controls.Add(Me.VDAIncassare5)
        Me.GroupBox1.Controls.Add(Me.VDAIncassare4)
        Me.GroupBox1.Controls.Add(Me.VDAIncassare3)
        Me.GroupBox1.Controls.Add(Me.VDAIncassare2)
        Me.GroupBox1.Controls.Add(Me.VDAIncassare1)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.VIncassatoTotale)
        Me.GroupBox1.Controls.Add(Me.VFattuartoTOTALE)
        Me.GroupBox1.Controls.Add(Me.Vincassato12)
        Me.GroupBox1.Controls.Add(Me.VFattuarto12)
        Me.GroupBox1.Controls.Add(Me.Vincassato11)
        Me.GroupBox1.Controls.Add(Me.VFattuarto11)
        Me.GroupBox1.Controls.Add(Me.Vincassato10)
        Me.GroupBox1.Controls.Add(Me.VFattuarto10)
        Me.GroupBox1.Controls.Add(Me.Vincassato9)
        Me.GroupBox1.Controls.Add(Me.VFattuarto9)
        Me.GroupBox1.Controls.Add(Me.Vincassato8)
        Me.GroupBox1.Controls.Add(Me.VFattuarto8)
        Me.GroupBox1.Controls.Add(Me.Vincassato7)
        Me.GroupBox1.Controls.Add(Me.VFattuarto7)
        Me.GroupBox1.Controls.Add(Me.Vincassato6)
        Me.GroupBox1.Controls.Add(Me.VFattuarto6)
        Me.GroupBox1.Controls.Add(Me.Vincassato5)
        Me.GroupBox1.Controls.Add(Me.VFattuarto5)
        Me.GroupBox1.Controls.Add(Me.Vincassato4)
        Me.GroupBox1.Controls.Add(Me.VFattuarto4)
        Me.GroupBox1.Controls.Add(Me.Vincassato3)
        Me.GroupBox1.Controls.Add(Me.VFattuarto3)
        Me.GroupBox1.Controls.Add(Me.Vincassato2)
        Me.GroupBox1.Controls.Add(Me.VFattuarto2)
        Me.GroupBox1.Controls.Add(Me.Vincassato1)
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
        Me.GroupBox1.Controls.Add(Me.VFattuarto1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 376)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Riepilogo"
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
        Me.Label23.Size = New System.Drawing.Size(96, 21)
        Me.Label23.TabIndex = 448
        Me.Label23.Text = " Da Pagare"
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
        'VDAIncassare12
        '
        Me.VDAIncassare12.AcceptsReturn = True
        Me.VDAIncassare12.BackColor = System.Drawing.SystemColors.Window
        Me.VDAIncassare12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAIncassare12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAIncassare12.Location = New System.Drawing.Point(272, 312)
        Me.VDAIncassare12.MaxLength = 10
        Me.VDAIncassare12.Name = "VDAIncassare12"
        Me.VDAIncassare12.ReadOnly = True
        Me.VDAIncassare12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAIncassare12.Size = New System.Drawing.Size(88, 20)
        Me.VDAIncassare12.TabIndex = 446
        Me.VDAIncassare12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAIncassare11
        '
        Me.VDAIncassare11.AcceptsReturn = True
        Me.VDAIncassare11.BackColor = System.Drawing.SystemColors.Window
        Me.VDAIncassare11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAIncassare11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAIncassare11.Location = New System.Drawing.Point(272, 288)
        Me.VDAIncassare11.MaxLength = 10
        Me.VDAIncassare11.Name = "VDAIncassare11"
        Me.VDAIncassare11.ReadOnly = True
        Me.VDAIncassare11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAIncassare11.Size = New System.Drawing.Size(88, 20)
        Me.VDAIncassare11.TabIndex = 445
        Me.VDAIncassare11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAIncassare10
        '
        Me.VDAIncassare10.AcceptsReturn = True
        Me.VDAIncassare10.BackColor = System.Drawing.SystemColors.Window
        Me.VDAIncassare10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAIncassare10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAIncassare10.Location = New System.Drawing.Point(272, 264)
        Me.VDAIncassare10.MaxLength = 10
        Me.VDAIncassare10.Name = "VDAIncassare10"
        Me.VDAIncassare10.ReadOnly = True
        Me.VDAIncassare10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAIncassare10.Size = New System.Drawing.Size(88, 20)
        Me.VDAIncassare10.TabIndex = 444
        Me.VDAIncassare10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAIncassare9
        '
        Me.VDAIncassare9.AcceptsReturn = True
        Me.VDAIncassare9.BackColor = System.Drawing.SystemColors.Window
        Me.VDAIncassare9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAIncassare9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAIncassare9.Location = New System.Drawing.Point(272, 240)
        Me.VDAIncassare9.MaxLength = 10
        Me.VDAIncassare9.Name = "VDAIncassare9"
        Me.VDAIncassare9.ReadOnly = True
        Me.VDAIncassare9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAIncassare9.Size = New System.Drawing.Size(88, 20)
        Me.VDAIncassare9.TabIndex = 443
        Me.VDAIncassare9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAIncassare8
        '
        Me.VDAIncassare8.AcceptsReturn = True
        Me.VDAIncassare8.BackColor = System.Drawing.SystemColors.Window
        Me.VDAIncassare8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAIncassare8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAIncassare8.Location = New System.Drawing.Point(272, 216)
        Me.VDAIncassare8.MaxLength = 10
        Me.VDAIncassare8.Name = "VDAIncassare8"
        Me.VDAIncassare8.ReadOnly = True
        Me.VDAIncassare8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAIncassare8.Size = New System.Drawing.Size(88, 20)
        Me.VDAIncassare8.TabIndex = 442
        Me.VDAIncassare8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAIncassare7
        '
        Me.VDAIncassare7.AcceptsReturn = True
        Me.VDAIncassare7.BackColor = System.Drawing.SystemColors.Window
        Me.VDAIncassare7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAIncassare7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAIncassare7.Location = New System.Drawing.Point(272, 192)
        Me.VDAIncassare7.MaxLength = 10
        Me.VDAIncassare7.Name = "VDAIncassare7"
        Me.VDAIncassare7.ReadOnly = True
        Me.VDAIncassare7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAIncassare7.Size = New System.Drawing.Size(88, 20)
        Me.VDAIncassare7.TabIndex = 441
        Me.VDAIncassare7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAIncassare6
        '
        Me.VDAIncassare6.AcceptsReturn = True
        Me.VDAIncassare6.BackColor = System.Drawing.SystemColors.Window
        Me.VDAIncassare6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAIncassare6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAIncassare6.Location = New System.Drawing.Point(272, 168)
        Me.VDAIncassare6.MaxLength = 10
        Me.VDAIncassare6.Name = "VDAIncassare6"
        Me.VDAIncassare6.ReadOnly = True
        Me.VDAIncassare6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAIncassare6.Size = New System.Drawing.Size(88, 20)
        Me.VDAIncassare6.TabIndex = 440
        Me.VDAIncassare6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAIncassare5
        '
        Me.VDAIncassare5.AcceptsReturn = True
        Me.VDAIncassare5.BackColor = System.Drawing.SystemColors.Window
        Me.VDAIncassare5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAIncassare5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAIncassare5.Location = New System.Drawing.Point(272, 144)
        Me.VDAIncassare5.MaxLength = 10
        Me.VDAIncassare5.Name = "VDAIncassare5"
        Me.VDAIncassare5.ReadOnly = True
        Me.VDAIncassare5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAIncassare5.Size = New System.Drawing.Size(88, 20)
        Me.VDAIncassare5.TabIndex = 439
        Me.VDAIncassare5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAIncassare4
        '
        Me.VDAIncassare4.AcceptsReturn = True
        Me.VDAIncassare4.BackColor = System.Drawing.SystemColors.Window
        Me.VDAIncassare4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAIncassare4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAIncassare4.Location = New System.Drawing.Point(272, 120)
        Me.VDAIncassare4.MaxLength = 10
        Me.VDAIncassare4.Name = "VDAIncassare4"
        Me.VDAIncassare4.ReadOnly = True
        Me.VDAIncassare4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAIncassare4.Size = New System.Drawing.Size(88, 20)
        Me.VDAIncassare4.TabIndex = 438
        Me.VDAIncassare4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAIncassare3
        '
        Me.VDAIncassare3.AcceptsReturn = True
        Me.VDAIncassare3.BackColor = System.Drawing.SystemColors.Window
        Me.VDAIncassare3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAIncassare3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAIncassare3.Location = New System.Drawing.Point(272, 96)
        Me.VDAIncassare3.MaxLength = 10
        Me.VDAIncassare3.Name = "VDAIncassare3"
        Me.VDAIncassare3.ReadOnly = True
        Me.VDAIncassare3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAIncassare3.Size = New System.Drawing.Size(88, 20)
        Me.VDAIncassare3.TabIndex = 437
        Me.VDAIncassare3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAIncassare2
        '
        Me.VDAIncassare2.AcceptsReturn = True
        Me.VDAIncassare2.BackColor = System.Drawing.SystemColors.Window
        Me.VDAIncassare2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAIncassare2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAIncassare2.Location = New System.Drawing.Point(272, 72)
        Me.VDAIncassare2.MaxLength = 10
        Me.VDAIncassare2.Name = "VDAIncassare2"
        Me.VDAIncassare2.ReadOnly = True
        Me.VDAIncassare2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAIncassare2.Size = New System.Drawing.Size(88, 20)
        Me.VDAIncassare2.TabIndex = 436
        Me.VDAIncassare2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VDAIncassare1
        '
        Me.VDAIncassare1.AcceptsReturn = True
        Me.VDAIncassare1.BackColor = System.Drawing.SystemColors.Window
        Me.VDAIncassare1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDAIncassare1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDAIncassare1.Location = New System.Drawing.Point(272, 48)
        Me.VDAIncassare1.MaxLength = 10
        Me.VDAIncassare1.Name = "VDAIncassare1"
        Me.VDAIncassare1.ReadOnly = True
        Me.VDAIncassare1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDAIncassare1.Size = New System.Drawing.Size(88, 20)
        Me.VDAIncassare1.TabIndex = 435
        Me.VDAIncassare1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.PeachPuff
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(64, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(88, 21)
        Me.Label22.TabIndex = 434
        Me.Label22.Text = " Acquistato"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.PowderBlue
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(168, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(88, 21)
        Me.Label21.TabIndex = 433
        Me.Label21.Text = " Pagato"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VIncassatoTotale
        '
        Me.VIncassatoTotale.AcceptsReturn = True
        Me.VIncassatoTotale.BackColor = System.Drawing.SystemColors.Window
        Me.VIncassatoTotale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VIncassatoTotale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VIncassatoTotale.Location = New System.Drawing.Point(168, 344)
        Me.VIncassatoTotale.MaxLength = 10
        Me.VIncassatoTotale.Name = "VIncassatoTotale"
        Me.VIncassatoTotale.ReadOnly = True
        Me.VIncassatoTotale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VIncassatoTotale.Size = New System.Drawing.Size(88, 20)
        Me.VIncassatoTotale.TabIndex = 432
        Me.VIncassatoTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFattuartoTOTALE
        '
        Me.VFattuartoTOTALE.AcceptsReturn = True
        Me.VFattuartoTOTALE.BackColor = System.Drawing.SystemColors.Window
        Me.VFattuartoTOTALE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFattuartoTOTALE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFattuartoTOTALE.Location = New System.Drawing.Point(64, 344)
        Me.VFattuartoTOTALE.MaxLength = 10
        Me.VFattuartoTOTALE.Name = "VFattuartoTOTALE"
        Me.VFattuartoTOTALE.ReadOnly = True
        Me.VFattuartoTOTALE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFattuartoTOTALE.Size = New System.Drawing.Size(88, 20)
        Me.VFattuartoTOTALE.TabIndex = 431
        Me.VFattuartoTOTALE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Vincassato12
        '
        Me.Vincassato12.AcceptsReturn = True
        Me.Vincassato12.BackColor = System.Drawing.SystemColors.Window
        Me.Vincassato12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vincassato12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vincassato12.Location = New System.Drawing.Point(168, 312)
        Me.Vincassato12.MaxLength = 10
        Me.Vincassato12.Name = "Vincassato12"
        Me.Vincassato12.ReadOnly = True
        Me.Vincassato12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vincassato12.Size = New System.Drawing.Size(88, 20)
        Me.Vincassato12.TabIndex = 430
        Me.Vincassato12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFattuarto12
        '
        Me.VFattuarto12.AcceptsReturn = True
        Me.VFattuarto12.BackColor = System.Drawing.SystemColors.Window
        Me.VFattuarto12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFattuarto12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFattuarto12.Location = New System.Drawing.Point(64, 312)
        Me.VFattuarto12.MaxLength = 10
        Me.VFattuarto12.Name = "VFattuarto12"
        Me.VFattuarto12.ReadOnly = True
        Me.VFattuarto12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFattuarto12.Size = New System.Drawing.Size(88, 20)
        Me.VFattuarto12.TabIndex = 429
        Me.VFattuarto12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Vincassato11
        '
        Me.Vincassato11.AcceptsReturn = True
        Me.Vincassato11.BackColor = System.Drawing.SystemColors.Window
        Me.Vincassato11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vincassato11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vincassato11.Location = New System.Drawing.Point(168, 288)
        Me.Vincassato11.MaxLength = 10
        Me.Vincassato11.Name = "Vincassato11"
        Me.Vincassato11.ReadOnly = True
        Me.Vincassato11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vincassato11.Size = New System.Drawing.Size(88, 20)
        Me.Vincassato11.TabIndex = 428
        Me.Vincassato11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFattuarto11
        '
        Me.VFattuarto11.AcceptsReturn = True
        Me.VFattuarto11.BackColor = System.Drawing.SystemColors.Window
        Me.VFattuarto11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFattuarto11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFattuarto11.Location = New System.Drawing.Point(64, 288)
        Me.VFattuarto11.MaxLength = 10
        Me.VFattuarto11.Name = "VFattuarto11"
        Me.VFattuarto11.ReadOnly = True
        Me.VFattuarto11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFattuarto11.Size = New System.Drawing.Size(88, 20)
        Me.VFattuarto11.TabIndex = 427
        Me.VFattuarto11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Vincassato10
        '
        Me.Vincassato10.AcceptsReturn = True
        Me.Vincassato10.BackColor = System.Drawing.SystemColors.Window
        Me.Vincassato10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vincassato10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vincassato10.Location = New System.Drawing.Point(168, 264)
        Me.Vincassato10.MaxLength = 10
        Me.Vincassato10.Name = "Vincassato10"
        Me.Vincassato10.ReadOnly = True
        Me.Vincassato10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vincassato10.Size = New System.Drawing.Size(88, 20)
        Me.Vincassato10.TabIndex = 426
        Me.Vincassato10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFattuarto10
        '
        Me.VFattuarto10.AcceptsReturn = True
        Me.VFattuarto10.BackColor = System.Drawing.SystemColors.Window
        Me.VFattuarto10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFattuarto10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFattuarto10.Location = New System.Drawing.Point(64, 264)
        Me.VFattuarto10.MaxLength = 10
        Me.VFattuarto10.Name = "VFattuarto10"
        Me.VFattuarto10.ReadOnly = True
        Me.VFattuarto10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFattuarto10.Size = New System.Drawing.Size(88, 20)
        Me.VFattuarto10.TabIndex = 425
        Me.VFattuarto10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Vincassato9
        '
        Me.Vincassato9.AcceptsReturn = True
        Me.Vincassato9.BackColor = System.Drawing.SystemColors.Window
        Me.Vincassato9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vincassato9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vincassato9.Location = New System.Drawing.Point(168, 240)
        Me.Vincassato9.MaxLength = 10
        Me.Vincassato9.Name = "Vincassato9"
        Me.Vincassato9.ReadOnly = True
        Me.Vincassato9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vincassato9.Size = New System.Drawing.Size(88, 20)
        Me.Vincassato9.TabIndex = 424
        Me.Vincassato9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFattuarto9
        '
        Me.VFattuarto9.AcceptsReturn = True
        Me.VFattuarto9.BackColor = System.Drawing.SystemColors.Window
        Me.VFattuarto9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFattuarto9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFattuarto9.Location = New System.Drawing.Point(64, 240)
        Me.VFattuarto9.MaxLength = 10
        Me.VFattuarto9.Name = "VFattuarto9"
        Me.VFattuarto9.ReadOnly = True
        Me.VFattuarto9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFattuarto9.Size = New System.Drawing.Size(88, 20)
        Me.VFattuarto9.TabIndex = 423
        Me.VFattuarto9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Vincassato8
        '
        Me.Vincassato8.AcceptsReturn = True
        Me.Vincassato8.BackColor = System.Drawing.SystemColors.Window
        Me.Vincassato8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vincassato8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vincassato8.Location = New System.Drawing.Point(168, 216)
        Me.Vincassato8.MaxLength = 10
        Me.Vincassato8.Name = "Vincassato8"
        Me.Vincassato8.ReadOnly = True
        Me.Vincassato8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vincassato8.Size = New System.Drawing.Size(88, 20)
        Me.Vincassato8.TabIndex = 422
        Me.Vincassato8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFattuarto8
        '
        Me.VFattuarto8.AcceptsReturn = True
        Me.VFattuarto8.BackColor = System.Drawing.SystemColors.Window
        Me.VFattuarto8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFattuarto8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFattuarto8.Location = New System.Drawing.Point(64, 216)
        Me.VFattuarto8.MaxLength = 10
        Me.VFattuarto8.Name = "VFattuarto8"
        Me.VFattuarto8.ReadOnly = True
        Me.VFattuarto8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFattuarto8.Size = New System.Drawing.Size(88, 20)
        Me.VFattuarto8.TabIndex = 421
        Me.VFattuarto8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Vincassato7
        '
        Me.Vincassato7.AcceptsReturn = True
        Me.Vincassato7.BackColor = System.Drawing.SystemColors.Window
        Me.Vincassato7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vincassato7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vincassato7.Location = New System.Drawing.Point(168, 192)
        Me.Vincassato7.MaxLength = 10
        Me.Vincassato7.Name = "Vincassato7"
        Me.Vincassato7.ReadOnly = True
        Me.Vincassato7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vincassato7.Size = New System.Drawing.Size(88, 20)
        Me.Vincassato7.TabIndex = 420
        Me.Vincassato7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFattuarto7
        '
        Me.VFattuarto7.AcceptsReturn = True
        Me.VFattuarto7.BackColor = System.Drawing.SystemColors.Window
        Me.VFattuarto7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFattuarto7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFattuarto7.Location = New System.Drawing.Point(64, 192)
        Me.VFattuarto7.MaxLength = 10
        Me.VFattuarto7.Name = "VFattuarto7"
        Me.VFattuarto7.ReadOnly = True
        Me.VFattuarto7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFattuarto7.Size = New System.Drawing.Size(88, 20)
        Me.VFattuarto7.TabIndex = 419
        Me.VFattuarto7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Vincassato6
        '
        Me.Vincassato6.AcceptsReturn = True
        Me.Vincassato6.BackColor = System.Drawing.SystemColors.Window
        Me.Vincassato6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vincassato6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vincassato6.Location = New System.Drawing.Point(168, 168)
        Me.Vincassato6.MaxLength = 10
        Me.Vincassato6.Name = "Vincassato6"
        Me.Vincassato6.ReadOnly = True
        Me.Vincassato6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vincassato6.Size = New System.Drawing.Size(88, 20)
        Me.Vincassato6.TabIndex = 418
        Me.Vincassato6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFattuarto6
        '
        Me.VFattuarto6.AcceptsReturn = True
        Me.VFattuarto6.BackColor = System.Drawing.SystemColors.Window
        Me.VFattuarto6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFattuarto6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFattuarto6.Location = New System.Drawing.Point(64, 168)
        Me.VFattuarto6.MaxLength = 10
        Me.VFattuarto6.Name = "VFattuarto6"
        Me.VFattuarto6.ReadOnly = True
        Me.VFattuarto6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFattuarto6.Size = New System.Drawing.Size(88, 20)
        Me.VFattuarto6.TabIndex = 417
        Me.VFattuarto6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Vincassato5
        '
        Me.Vincassato5.AcceptsReturn = True
        Me.Vincassato5.BackColor = System.Drawing.SystemColors.Window
        Me.Vincassato5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vincassato5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vincassato5.Location = New System.Drawing.Point(168, 144)
        Me.Vincassato5.MaxLength = 10
        Me.Vincassato5.Name = "Vincassato5"
        Me.Vincassato5.ReadOnly = True
        Me.Vincassato5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vincassato5.Size = New System.Drawing.Size(88, 20)
        Me.Vincassato5.TabIndex = 416
        Me.Vincassato5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFattuarto5
        '
        Me.VFattuarto5.AcceptsReturn = True
        Me.VFattuarto5.BackColor = System.Drawing.SystemColors.Window
        Me.VFattuarto5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFattuarto5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFattuarto5.Location = New System.Drawing.Point(64, 144)
        Me.VFattuarto5.MaxLength = 10
        Me.VFattuarto5.Name = "VFattuarto5"
        Me.VFattuarto5.ReadOnly = True
        Me.VFattuarto5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFattuarto5.Size = New System.Drawing.Size(88, 20)
        Me.VFattuarto5.TabIndex = 415
        Me.VFattuarto5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Vincassato4
        '
        Me.Vincassato4.AcceptsReturn = True
        Me.Vincassato4.BackColor = System.Drawing.SystemColors.Window
        Me.Vincassato4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vincassato4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vincassato4.Location = New System.Drawing.Point(168, 120)
        Me.Vincassato4.MaxLength = 10
        Me.Vincassato4.Name = "Vincassato4"
        Me.Vincassato4.ReadOnly = True
        Me.Vincassato4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vincassato4.Size = New System.Drawing.Size(88, 20)
        Me.Vincassato4.TabIndex = 414
        Me.Vincassato4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFattuarto4
        '
        Me.VFattuarto4.AcceptsReturn = True
        Me.VFattuarto4.BackColor = System.Drawing.SystemColors.Window
        Me.VFattuarto4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFattuarto4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFattuarto4.Location = New System.Drawing.Point(64, 120)
        Me.VFattuarto4.MaxLength = 10
        Me.VFattuarto4.Name = "VFattuarto4"
        Me.VFattuarto4.ReadOnly = True
        Me.VFattuarto4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFattuarto4.Size = New System.Drawing.Size(88, 20)
        Me.VFattuarto4.TabIndex = 413
        Me.VFattuarto4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Vincassato3
        '
        Me.Vincassato3.AcceptsReturn = True
        Me.Vincassato3.BackColor = System.Drawing.SystemColors.Window
        Me.Vincassato3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vincassato3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vincassato3.Location = New System.Drawing.Point(168, 96)
        Me.Vincassato3.MaxLength = 10
        Me.Vincassato3.Name = "Vincassato3"
        Me.Vincassato3.ReadOnly = True
        Me.Vincassato3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vincassato3.Size = New System.Drawing.Size(88, 20)
        Me.Vincassato3.TabIndex = 412
        Me.Vincassato3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFattuarto3
        '
        Me.VFattuarto3.AcceptsReturn = True
        Me.VFattuarto3.BackColor = System.Drawing.SystemColors.Window
        Me.VFattuarto3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFattuarto3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFattuarto3.Location = New System.Drawing.Point(64, 96)
        Me.VFattuarto3.MaxLength = 10
        Me.VFattuarto3.Name = "VFattuarto3"
        Me.VFattuarto3.ReadOnly = True
        Me.VFattuarto3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFattuarto3.Size = New System.Drawing.Size(88, 20)
        Me.VFattuarto3.TabIndex = 411
        Me.VFattuarto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Vincassato2
        '
        Me.Vincassato2.AcceptsReturn = True
        Me.Vincassato2.BackColor = System.Drawing.SystemColors.Window
        Me.Vincassato2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vincassato2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vincassato2.Location = New System.Drawing.Point(168, 72)
        Me.Vincassato2.MaxLength = 10
        Me.Vincassato2.Name = "Vincassato2"
        Me.Vincassato2.ReadOnly = True
        Me.Vincassato2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vincassato2.Size = New System.Drawing.Size(88, 20)
        Me.Vincassato2.TabIndex = 410
        Me.Vincassato2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VFattuarto2
        '
        Me.VFattuarto2.AcceptsReturn = True
        Me.VFattuarto2.BackColor = System.Drawing.SystemColors.Window
        Me.VFattuarto2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFattuarto2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFattuarto2.Location = New System.Drawing.Point(64, 72)
        Me.VFattuarto2.MaxLength = 10
        Me.VFattuarto2.Name = "VFattuarto2"
        Me.VFattuarto2.ReadOnly = True
        Me.VFattuarto2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFattuarto2.Size = New System.Drawing.Size(88, 20)
        Me.VFattuarto2.TabIndex = 409
        Me.VFattuarto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Vincassato1
        '
        Me.Vincassato1.AcceptsReturn = True
        Me.Vincassato1.BackColor = System.Drawing.SystemColors.Window
        Me.Vincassato1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vincassato1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vincassato1.Location = New System.Drawing.Point(168, 48)
        Me.Vincassato1.MaxLength = 10
        Me.Vincassato1.Name = "Vincassato1"
        Me.Vincassato1.ReadOnly = True
        Me.Vincassato1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vincassato1.Size = New System.Drawing.Size(88, 20)
        Me.Vincassato1.TabIndex = 408
        Me.Vincassato1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'VFattuarto1
        '
        Me.VFattuarto1.AcceptsReturn = True
        Me.VFattuarto1.BackColor = System.Drawing.SystemColors.Window
        Me.VFattuarto1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VFattuarto1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VFattuarto1.Location = New System.Drawing.Point(64, 48)
        Me.VFattuarto1.MaxLength = 10
        Me.VFattuarto1.Name = "VFattuarto1"
        Me.VFattuarto1.ReadOnly = True
        Me.VFattuarto1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VFattuarto1.Size = New System.Drawing.Size(88, 20)
        Me.VFattuarto1.TabIndex = 394
        Me.VFattuarto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Super2d3dGraph1
        '
        Me.Super2d3dGraph1.AutoRefresh = False
        Me.Super2d3dGraph1.BackStyle = Super2d3dGraphLibrary.STYLEBACKGROUND.None
        Me.Super2d3dGraph1.BorderColor = System.Drawing.SystemColors.Control
        Me.Super2d3dGraph1.BubbleMaxRadius = 100
        Me.Super2d3dGraph1.BuiltinDialogAllowed = True
        Me.Super2d3dGraph1.BuiltinDialogLanguage = Super2d3dGraphLibrary.LANGUAGE.Italian
        Me.Super2d3dGraph1.Calculation = Super2d3dGraphLibrary.CALCULATION.None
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
        Me.Super2d3dGraph1.GaugeMarginFactor = CType(0.1!, Single)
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
        Me.Super2d3dGraph1.LegendAlignment = Super2d3dGraphLibrary.STYLEALIGNMENT.Left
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
        Me.Super2d3dGraph1.PointStyle = Super2d3dGraphLibrary.STYLEPOINT.Big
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
        Me.Super2d3dGraph1.Size = New System.Drawing.Size(441, 513)
        Me.Super2d3dGraph1.SlantX = 30.0!
        Me.Super2d3dGraph1.SlantY = 30.0!
        Me.Super2d3dGraph1.Style = Super2d3dGraphLibrary.STYLE2D3D.BarVerticalMultipleSuper3d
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
        Me.Super2d3dGraph1.ValuesLocationStyle = Super2d3dGraphLibrary.STYLECAPTIONLOCATION.OutRight
        Me.Super2d3dGraph1.ValuesStyle = Super2d3dGraphLibrary.STYLECAPTION.SingleValue
        Me.Super2d3dGraph1.WallsBackColorPrincipal = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Super2d3dGraph1.WallsBackColorSecondary = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Super2d3dGraph1.WallsBackStyle = Super2d3dGraphLibrary.STYLEWALLBACKGROUND.GradientByValue
        Me.Super2d3dGraph1.WallStyle = Super2d3dGraphLibrary.STYLEWALLS.None
        Me.Super2d3dGraph1.XAxisColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.XAxisDividersCount = CType(0, Long)
        Me.Super2d3dGraph1.XAxisHeight = 1000
        Me.Super2d3dGraph1.XAxisLabelsRotated = False
        Me.Super2d3dGraph1.XAxisLabelsRotated90 = False
        Me.Super2d3dGraph1.XAxisNumericFormat = "N"
        Me.Super2d3dGraph1.XAxisScaleMaximum = 0!
        Me.Super2d3dGraph1.XAxisScaleMaximumDateTime = New Date(0)
        Me.Super2d3dGraph1.XAxisScaleMinimum = 0!
        Me.Super2d3dGraph1.XAxisScaleMinimumDateTime = New Date(0)
        Me.Super2d3dGraph1.XAxisScaleMode = Super2d3dGraphLibrary.SCALEMODE.AUTOMATICo
        Me.Super2d3dGraph1.XAxisTitle = ""
        Me.Super2d3dGraph1.XAxisTitleFont = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Super2d3dGraph1.XAxisValuesFont = New System.Drawing.Font("Arial", 12.0!)
        Me.Super2d3dGraph1.YAxisColor = System.Drawing.Color.Black
        Me.Super2d3dGraph1.YAxisDividersCount = CType(10, Long)
        Me.Super2d3dGraph1.YAxisIndicators = Nothing
        Me.Super2d3dGraph1.YAxisLabelsRotated = False
        Me.Super2d3dGraph1.YAxisLeftWidth = 0
        Me.Super2d3dGraph1.YAxisLocation = Super2d3dGraphLibrary.STYLEYAXISLOCATION.Left
        Me.Super2d3dGraph1.YAxisNumericFormat = "N"
        Me.Super2d3dGraph1.YAxisRightWidth = 0
        Me.Super2d3dGraph1.YAxisScaleMaximum = 0!
        Me.Super2d3dGraph1.YAxisScaleMinimum = 0!
        Me.Super2d3dGraph1.YAxisScaleMode = Super2d3dGraphLibrary.SCALEMODE.AUTOMATICo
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
        'FormAcquistatoDaPagare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(845, 560)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.VTIPOAPPLICAZIONE)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormAcquistatoDaPagare"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Analisi Acquistato da Pagare"
        Me.ToolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.BoxRicerca.ResumeLayout(False)
        Me.BoxRicerca.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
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
    Public WithEvents VANNO As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents VIncassatoTotale As System.Windows.Forms.TextBox
    Public WithEvents VFattuartoTOTALE As System.Windows.Forms.TextBox
    Public WithEvents Vincassato12 As System.Windows.Forms.TextBox
    Public WithEvents VFattuarto12 As System.Windows.Forms.TextBox
    Public WithEvents Vincassato11 As System.Windows.Forms.TextBox
    Public WithEvents VFattuarto11 As System.Windows.Forms.TextBox
    Public WithEvents Vincassato10 As System.Windows.Forms.TextBox
    Public WithEvents VFattuarto10 As System.Windows.Forms.TextBox
    Public WithEvents Vincassato9 As System.Windows.Forms.TextBox
    Public WithEvents VFattuarto9 As System.Windows.Forms.TextBox
    Public WithEvents Vincassato8 As System.Windows.Forms.TextBox
    Public WithEvents VFattuarto8 As System.Windows.Forms.TextBox
    Public WithEvents Vincassato7 As System.Windows.Forms.TextBox
    Public WithEvents VFattuarto7 As System.Windows.Forms.TextBox
    Public WithEvents Vincassato6 As System.Windows.Forms.TextBox
    Public WithEvents VFattuarto6 As System.Windows.Forms.TextBox
    Public WithEvents Vincassato5 As System.Windows.Forms.TextBox
    Public WithEvents VFattuarto5 As System.Windows.Forms.TextBox
    Public WithEvents Vincassato4 As System.Windows.Forms.TextBox
    Public WithEvents VFattuarto4 As System.Windows.Forms.TextBox
    Public WithEvents Vincassato3 As System.Windows.Forms.TextBox
    Public WithEvents VFattuarto3 As System.Windows.Forms.TextBox
    Public WithEvents Vincassato2 As System.Windows.Forms.TextBox
    Public WithEvents VFattuarto2 As System.Windows.Forms.TextBox
    Public WithEvents Vincassato1 As System.Windows.Forms.TextBox
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents VFattuarto1 As System.Windows.Forms.TextBox
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents VDAFTotale As System.Windows.Forms.TextBox
    Public WithEvents VDAIncassare12 As System.Windows.Forms.TextBox
    Public WithEvents VDAIncassare11 As System.Windows.Forms.TextBox
    Public WithEvents VDAIncassare10 As System.Windows.Forms.TextBox
    Public WithEvents VDAIncassare9 As System.Windows.Forms.TextBox
    Public WithEvents VDAIncassare8 As System.Windows.Forms.TextBox
    Public WithEvents VDAIncassare7 As System.Windows.Forms.TextBox
    Public WithEvents VDAIncassare6 As System.Windows.Forms.TextBox
    Public WithEvents VDAIncassare5 As System.Windows.Forms.TextBox
    Public WithEvents VDAIncassare4 As System.Windows.Forms.TextBox
    Public WithEvents VDAIncassare3 As System.Windows.Forms.TextBox
    Public WithEvents VDAIncassare2 As System.Windows.Forms.TextBox
    Public WithEvents VDAIncassare1 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label

End Class
