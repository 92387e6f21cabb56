<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FricercaArticoli
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FricercaArticoli))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Framearticoli = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VricClasse5 = New System.Windows.Forms.TextBox()
        Me.VricClasse4 = New System.Windows.Forms.TextBox()
        Me.VricClasse3 = New System.Windows.Forms.TextBox()
        Me.VricClasse2 = New System.Windows.Forms.TextBox()
        Me.VricClasse1 = New System.Windows.Forms.TextBox()
        Me.VricCliente = New System.Windows.Forms.TextBox()
        Me.VricDesc2 = New System.Windows.Forms.TextBox()
        Me.VricDesc = New System.Windows.Forms.TextBox()
        Me.VricArt = New System.Windows.Forms.TextBox()
        Me.VMarca = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolBar1 = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Framearticoli.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(1, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(983, 575)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.ListView1)
        Me.TabPage1.Controls.Add(Me.Framearticoli)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(975, 549)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Risultato Ricerca"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListView1.Location = New System.Drawing.Point(8, 8)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(960, 376)
        Me.ListView1.TabIndex = 302
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.List
        '
        'Framearticoli
        '
        Me.Framearticoli.BackColor = System.Drawing.SystemColors.Control
        Me.Framearticoli.Controls.Add(Me.Button1)
        Me.Framearticoli.Controls.Add(Me.Label12)
        Me.Framearticoli.Controls.Add(Me.Label11)
        Me.Framearticoli.Controls.Add(Me.Label9)
        Me.Framearticoli.Controls.Add(Me.Label10)
        Me.Framearticoli.Controls.Add(Me.Label8)
        Me.Framearticoli.Controls.Add(Me.Label7)
        Me.Framearticoli.Controls.Add(Me.Label6)
        Me.Framearticoli.Controls.Add(Me.Label5)
        Me.Framearticoli.Controls.Add(Me.Label4)
        Me.Framearticoli.Controls.Add(Me.Label3)
        Me.Framearticoli.Controls.Add(Me.Label2)
        Me.Framearticoli.Controls.Add(Me.VricClasse5)
        Me.Framearticoli.Controls.Add(Me.VricClasse4)
        Me.Framearticoli.Controls.Add(Me.VricClasse3)
        Me.Framearticoli.Controls.Add(Me.VricClasse2)
        Me.Framearticoli.Controls.Add(Me.VricClasse1)
        Me.Framearticoli.Controls.Add(Me.VricCliente)
        Me.Framearticoli.Controls.Add(Me.VricDesc2)
        Me.Framearticoli.Controls.Add(Me.VricDesc)
        Me.Framearticoli.Controls.Add(Me.VricArt)
        Me.Framearticoli.Controls.Add(Me.VMarca)
        Me.Framearticoli.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Framearticoli.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Framearticoli.Location = New System.Drawing.Point(8, 392)
        Me.Framearticoli.Name = "Framearticoli"
        Me.Framearticoli.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Framearticoli.Size = New System.Drawing.Size(960, 153)
        Me.Framearticoli.TabIndex = 301
        Me.Framearticoli.TabStop = False
        Me.Framearticoli.Text = "Parametri Ricerca"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(224, 88)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(25, 21)
        Me.Button1.TabIndex = 208
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(9, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(137, 17)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = " CODICE ARTICOLO"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FloralWhite
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(8, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(137, 17)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = " Descrizione"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FloralWhite
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(9, 115)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(137, 17)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = " Descrizione Tecnica"
        Me.Label9.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FloralWhite
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(9, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(137, 17)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = " Marca"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FloralWhite
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(8, 91)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(137, 17)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = " Fornitore"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FloralWhite
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(8, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(137, 17)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = " Codice Fornitore"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FloralWhite
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(577, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 17)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = " Classe5"
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FloralWhite
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(577, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 17)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = " Classe4"
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FloralWhite
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(577, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 17)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = " Categoria 3"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FloralWhite
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(577, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 17)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = " Categoria 2"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FloralWhite
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(577, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 17)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = " Categoria 1"
        '
        'VricClasse5
        '
        Me.VricClasse5.AcceptsReturn = True
        Me.VricClasse5.BackColor = System.Drawing.SystemColors.Window
        Me.VricClasse5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VricClasse5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VricClasse5.Location = New System.Drawing.Point(672, 112)
        Me.VricClasse5.MaxLength = 13
        Me.VricClasse5.Name = "VricClasse5"
        Me.VricClasse5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VricClasse5.Size = New System.Drawing.Size(89, 20)
        Me.VricClasse5.TabIndex = 21
        Me.VricClasse5.Visible = False
        '
        'VricClasse4
        '
        Me.VricClasse4.AcceptsReturn = True
        Me.VricClasse4.BackColor = System.Drawing.SystemColors.Window
        Me.VricClasse4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VricClasse4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VricClasse4.Location = New System.Drawing.Point(672, 88)
        Me.VricClasse4.MaxLength = 13
        Me.VricClasse4.Name = "VricClasse4"
        Me.VricClasse4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VricClasse4.Size = New System.Drawing.Size(89, 20)
        Me.VricClasse4.TabIndex = 19
        Me.VricClasse4.Visible = False
        '
        'VricClasse3
        '
        Me.VricClasse3.AcceptsReturn = True
        Me.VricClasse3.BackColor = System.Drawing.SystemColors.Window
        Me.VricClasse3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VricClasse3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VricClasse3.Location = New System.Drawing.Point(672, 64)
        Me.VricClasse3.MaxLength = 13
        Me.VricClasse3.Name = "VricClasse3"
        Me.VricClasse3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VricClasse3.Size = New System.Drawing.Size(89, 20)
        Me.VricClasse3.TabIndex = 17
        '
        'VricClasse2
        '
        Me.VricClasse2.AcceptsReturn = True
        Me.VricClasse2.BackColor = System.Drawing.SystemColors.Window
        Me.VricClasse2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VricClasse2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VricClasse2.Location = New System.Drawing.Point(672, 40)
        Me.VricClasse2.MaxLength = 13
        Me.VricClasse2.Name = "VricClasse2"
        Me.VricClasse2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VricClasse2.Size = New System.Drawing.Size(89, 20)
        Me.VricClasse2.TabIndex = 15
        '
        'VricClasse1
        '
        Me.VricClasse1.AcceptsReturn = True
        Me.VricClasse1.BackColor = System.Drawing.SystemColors.Window
        Me.VricClasse1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VricClasse1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VricClasse1.Location = New System.Drawing.Point(672, 16)
        Me.VricClasse1.MaxLength = 13
        Me.VricClasse1.Name = "VricClasse1"
        Me.VricClasse1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VricClasse1.Size = New System.Drawing.Size(89, 20)
        Me.VricClasse1.TabIndex = 13
        '
        'VricCliente
        '
        Me.VricCliente.AcceptsReturn = True
        Me.VricCliente.BackColor = System.Drawing.SystemColors.Window
        Me.VricCliente.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VricCliente.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VricCliente.Location = New System.Drawing.Point(152, 88)
        Me.VricCliente.MaxLength = 13
        Me.VricCliente.Name = "VricCliente"
        Me.VricCliente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VricCliente.Size = New System.Drawing.Size(73, 20)
        Me.VricCliente.TabIndex = 11
        '
        'VricDesc2
        '
        Me.VricDesc2.AcceptsReturn = True
        Me.VricDesc2.BackColor = System.Drawing.SystemColors.Window
        Me.VricDesc2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VricDesc2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VricDesc2.Location = New System.Drawing.Point(153, 113)
        Me.VricDesc2.MaxLength = 60
        Me.VricDesc2.Name = "VricDesc2"
        Me.VricDesc2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VricDesc2.Size = New System.Drawing.Size(416, 20)
        Me.VricDesc2.TabIndex = 6
        Me.VricDesc2.Visible = False
        '
        'VricDesc
        '
        Me.VricDesc.AcceptsReturn = True
        Me.VricDesc.BackColor = System.Drawing.SystemColors.Window
        Me.VricDesc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VricDesc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VricDesc.Location = New System.Drawing.Point(152, 40)
        Me.VricDesc.MaxLength = 60
        Me.VricDesc.Name = "VricDesc"
        Me.VricDesc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VricDesc.Size = New System.Drawing.Size(416, 20)
        Me.VricDesc.TabIndex = 5
        '
        'VricArt
        '
        Me.VricArt.AcceptsReturn = True
        Me.VricArt.BackColor = System.Drawing.SystemColors.Window
        Me.VricArt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VricArt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VricArt.Location = New System.Drawing.Point(152, 16)
        Me.VricArt.MaxLength = 15
        Me.VricArt.Name = "VricArt"
        Me.VricArt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VricArt.Size = New System.Drawing.Size(193, 20)
        Me.VricArt.TabIndex = 4
        '
        'VMarca
        '
        Me.VMarca.AcceptsReturn = True
        Me.VMarca.BackColor = System.Drawing.SystemColors.Window
        Me.VMarca.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VMarca.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VMarca.Location = New System.Drawing.Point(152, 64)
        Me.VMarca.MaxLength = 13
        Me.VMarca.Name = "VMarca"
        Me.VMarca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VMarca.Size = New System.Drawing.Size(193, 20)
        Me.VMarca.TabIndex = 3
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button5.Location = New System.Drawing.Point(880, 608)
        Me.Button5.Name = "Button5"
        Me.Button5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button5.Size = New System.Drawing.Size(113, 48)
        Me.Button5.TabIndex = 78
        Me.Button5.Text = "F12 = FINE"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ToolBar1)
        Me.Panel1.Controls.Add(Me.StatusBar1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 577)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(984, 85)
        Me.Panel1.TabIndex = 300
        '
        'ToolBar1
        '
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2})
        Me.ToolBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.Location = New System.Drawing.Point(0, 11)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(984, 42)
        Me.ToolBar1.TabIndex = 274
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Text = "Esc=Esci"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Name = "ToolBarButton2"
        Me.ToolBarButton2.Text = "F1=Ricerca"
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 53)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(984, 32)
        Me.StatusBar1.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Esci.ico")
        Me.ImageList1.Images.SetKeyName(1, "ricerca.png")
        '
        'FricercaArticoli
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(984, 662)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FricercaArticoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ricerca Articoli"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Framearticoli.ResumeLayout(False)
        Me.Framearticoli.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Private components As System.ComponentModel.IContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Public WithEvents Framearticoli As System.Windows.Forms.GroupBox
    Public WithEvents VricClasse5 As System.Windows.Forms.TextBox
    Public WithEvents VricClasse4 As System.Windows.Forms.TextBox
    Public WithEvents VricClasse3 As System.Windows.Forms.TextBox
    Public WithEvents VricClasse2 As System.Windows.Forms.TextBox
    Public WithEvents VricClasse1 As System.Windows.Forms.TextBox
    Public WithEvents VricCliente As System.Windows.Forms.TextBox
    Public WithEvents VricDesc2 As System.Windows.Forms.TextBox
    Public WithEvents VricDesc As System.Windows.Forms.TextBox
    Public WithEvents VricArt As System.Windows.Forms.TextBox
    Public WithEvents VMarca As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Public WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

End Class
