<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTABELLE
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTABELLE))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.PanelTITOLO = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Vtipo = New System.Windows.Forms.TextBox()
        Me.Vend20 = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Vend19 = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Vend18 = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Vend17 = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Vend16 = New System.Windows.Forms.CheckBox()
        Me.Vend15 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Vend14 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Vend13 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Vend12 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Vend11 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Vend10 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Vend9 = New System.Windows.Forms.CheckBox()
        Me.Vend8 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Vend7 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Vend6 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Vend5 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Vend4 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Vend3 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Vend2 = New System.Windows.Forms.CheckBox()
        Me.Vend1 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Vdescrizione = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Vkey = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BFINE = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BREGISTRA = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.BCANCELLA = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Bnuovo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.PanelTITOLO.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.PanelTITOLO)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.DataGridView1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ToolStrip1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.StatusStrip1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(829, 501)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(829, 526)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'PanelTITOLO
        '
        Me.PanelTITOLO.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PanelTITOLO.BackgroundImage = My.Resources.Resources.barramenu
        Me.PanelTITOLO.Controls.Add(Me.Label8)
        Me.PanelTITOLO.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTITOLO.Location = New System.Drawing.Point(0, 0)
        Me.PanelTITOLO.Name = "PanelTITOLO"
        Me.PanelTITOLO.Size = New System.Drawing.Size(829, 34)
        Me.PanelTITOLO.TabIndex = 325
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(15, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(442, 20)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "TABELLA TIPI MOVIMENTO PER ANALISI VENDUTO"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Vtipo)
        Me.GroupBox1.Controls.Add(Me.Vend20)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Vend19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Vend18)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Vend17)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Vend16)
        Me.GroupBox1.Controls.Add(Me.Vend15)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Vend14)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Vend13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Vend12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Vend11)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Vend10)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Vend9)
        Me.GroupBox1.Controls.Add(Me.Vend8)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Vend7)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Vend6)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Vend5)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Vend4)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Vend3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Vend2)
        Me.GroupBox1.Controls.Add(Me.Vend1)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Vdescrizione)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Vkey)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 157)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(801, 263)
        Me.GroupBox1.TabIndex = 324
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dati"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button9.Location = New System.Drawing.Point(177, 48)
        Me.Button9.Name = "Button9"
        Me.Button9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button9.Size = New System.Drawing.Size(25, 21)
        Me.Button9.TabIndex = 371
        Me.Button9.Text = "..."
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Vtipo
        '
        Me.Vtipo.AcceptsReturn = True
        Me.Vtipo.BackColor = System.Drawing.Color.White
        Me.Vtipo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vtipo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vtipo.Location = New System.Drawing.Point(615, 16)
        Me.Vtipo.MaxLength = 10
        Me.Vtipo.Name = "Vtipo"
        Me.Vtipo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vtipo.Size = New System.Drawing.Size(168, 20)
        Me.Vtipo.TabIndex = 370
        Me.Vtipo.Text = "TIPO MOVIMENTO"
        Me.Vtipo.Visible = False
        '
        'Vend20
        '
        Me.Vend20.AutoSize = True
        Me.Vend20.Location = New System.Drawing.Point(768, 271)
        Me.Vend20.Name = "Vend20"
        Me.Vend20.Size = New System.Drawing.Size(15, 14)
        Me.Vend20.TabIndex = 369
        Me.Vend20.UseVisualStyleBackColor = True
        Me.Vend20.Visible = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FloralWhite
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(594, 270)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(168, 21)
        Me.Label19.TabIndex = 368
        Me.Label19.Visible = False
        '
        'Vend19
        '
        Me.Vend19.AutoSize = True
        Me.Vend19.Location = New System.Drawing.Point(768, 234)
        Me.Vend19.Name = "Vend19"
        Me.Vend19.Size = New System.Drawing.Size(15, 14)
        Me.Vend19.TabIndex = 367
        Me.Vend19.UseVisualStyleBackColor = True
        Me.Vend19.Visible = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FloralWhite
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(594, 233)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(168, 21)
        Me.Label20.TabIndex = 366
        Me.Label20.Text = " Venduto per deposito"
        Me.Label20.Visible = False
        '
        'Vend18
        '
        Me.Vend18.AutoSize = True
        Me.Vend18.Location = New System.Drawing.Point(768, 197)
        Me.Vend18.Name = "Vend18"
        Me.Vend18.Size = New System.Drawing.Size(15, 14)
        Me.Vend18.TabIndex = 365
        Me.Vend18.UseVisualStyleBackColor = True
        Me.Vend18.Visible = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FloralWhite
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(594, 196)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(168, 21)
        Me.Label21.TabIndex = 364
        Me.Label21.Text = " Venduto per categoria"
        Me.Label21.Visible = False
        '
        'Vend17
        '
        Me.Vend17.AutoSize = True
        Me.Vend17.Location = New System.Drawing.Point(768, 159)
        Me.Vend17.Name = "Vend17"
        Me.Vend17.Size = New System.Drawing.Size(15, 14)
        Me.Vend17.TabIndex = 363
        Me.Vend17.UseVisualStyleBackColor = True
        Me.Vend17.Visible = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FloralWhite
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(594, 158)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(168, 21)
        Me.Label22.TabIndex = 362
        Me.Label22.Text = " Venduto per fascia oraria"
        Me.Label22.Visible = False
        '
        'Vend16
        '
        Me.Vend16.AutoSize = True
        Me.Vend16.Location = New System.Drawing.Point(768, 123)
        Me.Vend16.Name = "Vend16"
        Me.Vend16.Size = New System.Drawing.Size(15, 14)
        Me.Vend16.TabIndex = 361
        Me.Vend16.UseVisualStyleBackColor = True
        Me.Vend16.Visible = False
        '
        'Vend15
        '
        Me.Vend15.AutoSize = True
        Me.Vend15.Location = New System.Drawing.Point(768, 86)
        Me.Vend15.Name = "Vend15"
        Me.Vend15.Size = New System.Drawing.Size(15, 14)
        Me.Vend15.TabIndex = 360
        Me.Vend15.UseVisualStyleBackColor = True
        Me.Vend15.Visible = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FloralWhite
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(594, 83)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(168, 21)
        Me.Label23.TabIndex = 359
        Me.Label23.Text = " Venduto per mese"
        Me.Label23.Visible = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FloralWhite
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(594, 122)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(168, 21)
        Me.Label24.TabIndex = 358
        Me.Label24.Text = " Venduto per settimana"
        Me.Label24.Visible = False
        '
        'Vend14
        '
        Me.Vend14.AutoSize = True
        Me.Vend14.Location = New System.Drawing.Point(453, 308)
        Me.Vend14.Name = "Vend14"
        Me.Vend14.Size = New System.Drawing.Size(15, 14)
        Me.Vend14.TabIndex = 357
        Me.Vend14.UseVisualStyleBackColor = True
        Me.Vend14.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FloralWhite
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(279, 307)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(168, 21)
        Me.Label11.TabIndex = 356
        Me.Label11.Visible = False
        '
        'Vend13
        '
        Me.Vend13.AutoSize = True
        Me.Vend13.Location = New System.Drawing.Point(453, 271)
        Me.Vend13.Name = "Vend13"
        Me.Vend13.Size = New System.Drawing.Size(15, 14)
        Me.Vend13.TabIndex = 355
        Me.Vend13.UseVisualStyleBackColor = True
        Me.Vend13.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FloralWhite
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(279, 270)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(168, 21)
        Me.Label12.TabIndex = 354
        Me.Label12.Visible = False
        '
        'Vend12
        '
        Me.Vend12.AutoSize = True
        Me.Vend12.Location = New System.Drawing.Point(453, 234)
        Me.Vend12.Name = "Vend12"
        Me.Vend12.Size = New System.Drawing.Size(15, 14)
        Me.Vend12.TabIndex = 353
        Me.Vend12.UseVisualStyleBackColor = True
        Me.Vend12.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FloralWhite
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(279, 233)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(168, 21)
        Me.Label13.TabIndex = 352
        Me.Label13.Text = " Venduto per deposito"
        Me.Label13.Visible = False
        '
        'Vend11
        '
        Me.Vend11.AutoSize = True
        Me.Vend11.Location = New System.Drawing.Point(453, 197)
        Me.Vend11.Name = "Vend11"
        Me.Vend11.Size = New System.Drawing.Size(15, 14)
        Me.Vend11.TabIndex = 351
        Me.Vend11.UseVisualStyleBackColor = True
        Me.Vend11.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FloralWhite
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(279, 196)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(168, 21)
        Me.Label14.TabIndex = 350
        Me.Label14.Text = " Venduto per categoria"
        Me.Label14.Visible = False
        '
        'Vend10
        '
        Me.Vend10.AutoSize = True
        Me.Vend10.Location = New System.Drawing.Point(453, 159)
        Me.Vend10.Name = "Vend10"
        Me.Vend10.Size = New System.Drawing.Size(15, 14)
        Me.Vend10.TabIndex = 349
        Me.Vend10.UseVisualStyleBackColor = True
        Me.Vend10.Visible = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FloralWhite
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(279, 158)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(168, 21)
        Me.Label15.TabIndex = 348
        Me.Label15.Text = " Venduto per fascia oraria"
        Me.Label15.Visible = False
        '
        'Vend9
        '
        Me.Vend9.AutoSize = True
        Me.Vend9.Location = New System.Drawing.Point(453, 123)
        Me.Vend9.Name = "Vend9"
        Me.Vend9.Size = New System.Drawing.Size(15, 14)
        Me.Vend9.TabIndex = 347
        Me.Vend9.UseVisualStyleBackColor = True
        Me.Vend9.Visible = False
        '
        'Vend8
        '
        Me.Vend8.AutoSize = True
        Me.Vend8.Location = New System.Drawing.Point(453, 86)
        Me.Vend8.Name = "Vend8"
        Me.Vend8.Size = New System.Drawing.Size(15, 14)
        Me.Vend8.TabIndex = 346
        Me.Vend8.UseVisualStyleBackColor = True
        Me.Vend8.Visible = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FloralWhite
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(279, 83)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(168, 21)
        Me.Label16.TabIndex = 345
        Me.Label16.Text = " Venduto per mese"
        Me.Label16.Visible = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FloralWhite
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(279, 122)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(168, 21)
        Me.Label17.TabIndex = 344
        Me.Label17.Text = " Venduto per settimana"
        Me.Label17.Visible = False
        '
        'Vend7
        '
        Me.Vend7.AutoSize = True
        Me.Vend7.Location = New System.Drawing.Point(182, 305)
        Me.Vend7.Name = "Vend7"
        Me.Vend7.Size = New System.Drawing.Size(15, 14)
        Me.Vend7.TabIndex = 343
        Me.Vend7.UseVisualStyleBackColor = True
        Me.Vend7.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FloralWhite
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 304)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(168, 21)
        Me.Label7.TabIndex = 342
        Me.Label7.Visible = False
        '
        'Vend6
        '
        Me.Vend6.AutoSize = True
        Me.Vend6.Location = New System.Drawing.Point(182, 268)
        Me.Vend6.Name = "Vend6"
        Me.Vend6.Size = New System.Drawing.Size(15, 14)
        Me.Vend6.TabIndex = 341
        Me.Vend6.UseVisualStyleBackColor = True
        Me.Vend6.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FloralWhite
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 267)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(168, 21)
        Me.Label6.TabIndex = 340
        Me.Label6.Visible = False
        '
        'Vend5
        '
        Me.Vend5.AutoSize = True
        Me.Vend5.Location = New System.Drawing.Point(182, 231)
        Me.Vend5.Name = "Vend5"
        Me.Vend5.Size = New System.Drawing.Size(15, 14)
        Me.Vend5.TabIndex = 339
        Me.Vend5.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FloralWhite
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 230)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(168, 21)
        Me.Label5.TabIndex = 338
        Me.Label5.Text = " Venduto per deposito"
        '
        'Vend4
        '
        Me.Vend4.AutoSize = True
        Me.Vend4.Location = New System.Drawing.Point(182, 194)
        Me.Vend4.Name = "Vend4"
        Me.Vend4.Size = New System.Drawing.Size(15, 14)
        Me.Vend4.TabIndex = 337
        Me.Vend4.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FloralWhite
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 193)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(168, 21)
        Me.Label4.TabIndex = 336
        Me.Label4.Text = " Venduto per categoria"
        '
        'Vend3
        '
        Me.Vend3.AutoSize = True
        Me.Vend3.Location = New System.Drawing.Point(182, 156)
        Me.Vend3.Name = "Vend3"
        Me.Vend3.Size = New System.Drawing.Size(15, 14)
        Me.Vend3.TabIndex = 335
        Me.Vend3.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FloralWhite
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 155)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(168, 21)
        Me.Label2.TabIndex = 334
        Me.Label2.Text = " Venduto per fascia oraria"
        '
        'Vend2
        '
        Me.Vend2.AutoSize = True
        Me.Vend2.Location = New System.Drawing.Point(182, 120)
        Me.Vend2.Name = "Vend2"
        Me.Vend2.Size = New System.Drawing.Size(15, 14)
        Me.Vend2.TabIndex = 333
        Me.Vend2.UseVisualStyleBackColor = True
        '
        'Vend1
        '
        Me.Vend1.AutoSize = True
        Me.Vend1.Location = New System.Drawing.Point(182, 83)
        Me.Vend1.Name = "Vend1"
        Me.Vend1.Size = New System.Drawing.Size(15, 14)
        Me.Vend1.TabIndex = 332
        Me.Vend1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FloralWhite
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(168, 21)
        Me.Label10.TabIndex = 331
        Me.Label10.Text = " Venduto per mese"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FloralWhite
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(168, 21)
        Me.Label3.TabIndex = 71
        Me.Label3.Text = " Venduto per settimana"
        '
        'Vdescrizione
        '
        Me.Vdescrizione.AcceptsReturn = True
        Me.Vdescrizione.BackColor = System.Drawing.Color.White
        Me.Vdescrizione.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vdescrizione.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vdescrizione.Location = New System.Drawing.Point(208, 48)
        Me.Vdescrizione.MaxLength = 60
        Me.Vdescrizione.Name = "Vdescrizione"
        Me.Vdescrizione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vdescrizione.Size = New System.Drawing.Size(575, 20)
        Me.Vdescrizione.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FloralWhite
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(208, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(144, 21)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Descrizione"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FloralWhite
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(168, 21)
        Me.Label9.TabIndex = 66
        Me.Label9.Text = " Tipo Movimento"
        '
        'Vkey
        '
        Me.Vkey.AcceptsReturn = True
        Me.Vkey.BackColor = System.Drawing.Color.White
        Me.Vkey.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vkey.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vkey.Location = New System.Drawing.Point(8, 48)
        Me.Vkey.MaxLength = 10
        Me.Vkey.Name = "Vkey"
        Me.Vkey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vkey.Size = New System.Drawing.Size(168, 20)
        Me.Vkey.TabIndex = 1
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(16, 40)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(801, 111)
        Me.DataGridView1.TabIndex = 323
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(36, 36)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BFINE, Me.ToolStripSeparator3, Me.BREGISTRA, Me.ToolStripSeparator8, Me.BCANCELLA, Me.ToolStripSeparator1, Me.Bnuovo, Me.ToolStripSeparator5})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 421)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(829, 58)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BFINE
        '
        Me.BFINE.Image = My.Resources.Resources.FINE
        Me.BFINE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BFINE.Name = "BFINE"
        Me.BFINE.Size = New System.Drawing.Size(40, 55)
        Me.BFINE.Text = "Fine"
        Me.BFINE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 58)
        '
        'BREGISTRA
        '
        Me.BREGISTRA.Image = My.Resources.Resources.registra
        Me.BREGISTRA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BREGISTRA.Name = "BREGISTRA"
        Me.BREGISTRA.Size = New System.Drawing.Size(53, 55)
        Me.BREGISTRA.Text = "Registra"
        Me.BREGISTRA.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 58)
        '
        'BCANCELLA
        '
        Me.BCANCELLA.Image = My.Resources.Resources.cancella
        Me.BCANCELLA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BCANCELLA.Name = "BCANCELLA"
        Me.BCANCELLA.Size = New System.Drawing.Size(56, 55)
        Me.BCANCELLA.Text = "Cancella"
        Me.BCANCELLA.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 58)
        '
        'Bnuovo
        '
        Me.Bnuovo.Image = My.Resources.Resources.Nuovo
        Me.Bnuovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Bnuovo.Name = "Bnuovo"
        Me.Bnuovo.Size = New System.Drawing.Size(47, 55)
        Me.Bnuovo.Text = "Nuovo"
        Me.Bnuovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 58)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 479)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(829, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'FTABELLE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(829, 526)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FTABELLE"
        Me.Text = "Tabella Tipo Movimento"
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.PanelTITOLO.ResumeLayout(False)
        Me.PanelTITOLO.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Vkey As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BFINE As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BREGISTRA As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BCANCELLA As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Vdescrizione As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Bnuovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelTITOLO As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Vend1 As System.Windows.Forms.CheckBox
    Friend WithEvents Vend3 As System.Windows.Forms.CheckBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Vend2 As System.Windows.Forms.CheckBox
    Friend WithEvents Vend4 As System.Windows.Forms.CheckBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Vend5 As System.Windows.Forms.CheckBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Vend6 As System.Windows.Forms.CheckBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Vend7 As System.Windows.Forms.CheckBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Vend20 As System.Windows.Forms.CheckBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Vend19 As System.Windows.Forms.CheckBox
    Public WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Vend18 As System.Windows.Forms.CheckBox
    Public WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Vend17 As System.Windows.Forms.CheckBox
    Public WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Vend16 As System.Windows.Forms.CheckBox
    Friend WithEvents Vend15 As System.Windows.Forms.CheckBox
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Vend14 As System.Windows.Forms.CheckBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Vend13 As System.Windows.Forms.CheckBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Vend12 As System.Windows.Forms.CheckBox
    Public WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Vend11 As System.Windows.Forms.CheckBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Vend10 As System.Windows.Forms.CheckBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Vend9 As System.Windows.Forms.CheckBox
    Friend WithEvents Vend8 As System.Windows.Forms.CheckBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Vtipo As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
End Class
