<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents txtLiberationKey As System.Windows.Forms.TextBox
	Public WithEvents cmdSet As System.Windows.Forms.Button
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents LabelSoftwareCode As System.Windows.Forms.Label
	Public WithEvents txtSoftwareCode As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Picture3 As System.Windows.Forms.Panel
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Vpassw As System.Windows.Forms.TextBox
    Public WithEvents Vutente As System.Windows.Forms.TextBox
    Public WithEvents VsocietaCombo As System.Windows.Forms.ComboBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Picture2 As System.Windows.Forms.Panel
	Public WithEvents Frame1 As System.Windows.Forms.Panel
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents Vsocieta As System.Windows.Forms.TextBox
    Public WithEvents Cesci As System.Windows.Forms.Button
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents txtUsedDays As System.Windows.Forms.Label
	Public WithEvents txtRegisteredUser As System.Windows.Forms.Label
	Public WithEvents ImgPgm As System.Windows.Forms.PictureBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents lblCopyright As System.Windows.Forms.Label
	Public WithEvents lblVersion As System.Windows.Forms.Label
	Public WithEvents lblOS As System.Windows.Forms.Label
	Public WithEvents lblLicenseTo As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Picture3 = New System.Windows.Forms.Panel()
        Me.txtLiberationKey = New System.Windows.Forms.TextBox()
        Me.cmdSet = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LabelSoftwareCode = New System.Windows.Forms.Label()
        Me.txtSoftwareCode = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Vpassw = New System.Windows.Forms.TextBox()
        Me.Vutente = New System.Windows.Forms.TextBox()
        Me.VsocietaCombo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Picture2 = New System.Windows.Forms.Panel()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.Panel()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.Vsocieta = New System.Windows.Forms.TextBox()
        Me.Cesci = New System.Windows.Forms.Button()
        Me.ImgPgm = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblOS = New System.Windows.Forms.Label()
        Me.lblLicenseTo = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtUsedDays = New System.Windows.Forms.Label()
        Me.txtRegisteredUser = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Picture3.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.Picture2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.ImgPgm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture3
        '
        Me.Picture3.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture3.Controls.Add(Me.txtLiberationKey)
        Me.Picture3.Controls.Add(Me.cmdSet)
        Me.Picture3.Controls.Add(Me.Label15)
        Me.Picture3.Controls.Add(Me.Label14)
        Me.Picture3.Controls.Add(Me.Label13)
        Me.Picture3.Controls.Add(Me.Label12)
        Me.Picture3.Controls.Add(Me.LabelSoftwareCode)
        Me.Picture3.Controls.Add(Me.txtSoftwareCode)
        Me.Picture3.Controls.Add(Me.Label11)
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture3.Location = New System.Drawing.Point(0, 0)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture3.Size = New System.Drawing.Size(480, 305)
        Me.Picture3.TabIndex = 27
        Me.Picture3.TabStop = True
        Me.Picture3.Visible = False
        '
        'txtLiberationKey
        '
        Me.txtLiberationKey.AcceptsReturn = True
        Me.txtLiberationKey.BackColor = System.Drawing.SystemColors.Window
        Me.txtLiberationKey.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLiberationKey.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLiberationKey.Location = New System.Drawing.Point(200, 208)
        Me.txtLiberationKey.MaxLength = 0
        Me.txtLiberationKey.Name = "txtLiberationKey"
        Me.txtLiberationKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLiberationKey.Size = New System.Drawing.Size(256, 20)
        Me.txtLiberationKey.TabIndex = 29
        Me.txtLiberationKey.Text = "XXXXX-XXXXX-XXXXX-XXXXX-XXXXX-XXXXX"
        '
        'cmdSet
        '
        Me.cmdSet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSet.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSet.Location = New System.Drawing.Point(392, 272)
        Me.cmdSet.Name = "cmdSet"
        Me.cmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSet.Size = New System.Drawing.Size(65, 19)
        Me.cmdSet.TabIndex = 28
        Me.cmdSet.Text = "Registra"
        Me.cmdSet.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(8, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(449, 17)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "  il Codice Programma all' indirizzo info@softwarehouse.example "
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(8, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(449, 25)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "- Riceverai istruzioni sull' acquisto e il codice di Attivazione"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(8, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(449, 25)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "- Comunicare la ragione sociale e P.IVA"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(16, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(449, 25)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "- Per ricevere il codice di Attivazione comunicare"
        '
        'LabelSoftwareCode
        '
        Me.LabelSoftwareCode.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.LabelSoftwareCode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSoftwareCode.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelSoftwareCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSoftwareCode.Location = New System.Drawing.Point(16, 168)
        Me.LabelSoftwareCode.Name = "LabelSoftwareCode"
        Me.LabelSoftwareCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelSoftwareCode.Size = New System.Drawing.Size(169, 25)
        Me.LabelSoftwareCode.TabIndex = 32
        Me.LabelSoftwareCode.Text = " Codice Programma"
        '
        'txtSoftwareCode
        '
        Me.txtSoftwareCode.BackColor = System.Drawing.Color.White
        Me.txtSoftwareCode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtSoftwareCode.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtSoftwareCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSoftwareCode.Location = New System.Drawing.Point(200, 168)
        Me.txtSoftwareCode.Name = "txtSoftwareCode"
        Me.txtSoftwareCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSoftwareCode.Size = New System.Drawing.Size(145, 25)
        Me.txtSoftwareCode.TabIndex = 31
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(16, 208)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(169, 25)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = " Codice di Attivazione"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me.Command2)
        Me.Picture1.Controls.Add(Me.Command1)
        Me.Picture1.Controls.Add(Me.Vpassw)
        Me.Picture1.Controls.Add(Me.Vutente)
        Me.Picture1.Controls.Add(Me.VsocietaCombo)
        Me.Picture1.Controls.Add(Me.Label3)
        Me.Picture1.Controls.Add(Me.Label4)
        Me.Picture1.Controls.Add(Me.Label5)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 320)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(480, 105)
        Me.Picture1.TabIndex = 14
        Me.Picture1.TabStop = True
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Image = CType(resources.GetObject("Command2.Image"), System.Drawing.Image)
        Me.Command2.Location = New System.Drawing.Point(392, 24)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(65, 65)
        Me.Command2.TabIndex = 4
        Me.Command2.Text = "FINE"
        Me.Command2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Image = CType(resources.GetObject("Command1.Image"), System.Drawing.Image)
        Me.Command1.Location = New System.Drawing.Point(288, 24)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(65, 65)
        Me.Command1.TabIndex = 1
        Me.Command1.Text = "ENTRA"
        Me.Command1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Vpassw
        '
        Me.Vpassw.AcceptsReturn = True
        Me.Vpassw.BackColor = System.Drawing.SystemColors.Window
        Me.Vpassw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vpassw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vpassw.Location = New System.Drawing.Point(104, 72)
        Me.Vpassw.MaxLength = 0
        Me.Vpassw.Name = "Vpassw"
        Me.Vpassw.PasswordChar = "*"c
        Me.Vpassw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vpassw.Size = New System.Drawing.Size(161, 20)
        Me.Vpassw.TabIndex = 0
        '
        'Vutente
        '
        Me.Vutente.AcceptsReturn = True
        Me.Vutente.BackColor = System.Drawing.SystemColors.Window
        Me.Vutente.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vutente.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vutente.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Vutente.Location = New System.Drawing.Point(104, 40)
        Me.Vutente.MaxLength = 0
        Me.Vutente.Name = "Vutente"
        Me.Vutente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vutente.Size = New System.Drawing.Size(161, 20)
        Me.Vutente.TabIndex = 3
        Me.Vutente.Text = "BASE"
        '
        'VsocietaCombo
        '
        Me.VsocietaCombo.BackColor = System.Drawing.SystemColors.Window
        Me.VsocietaCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.VsocietaCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VsocietaCombo.Location = New System.Drawing.Point(104, 8)
        Me.VsocietaCombo.Name = "VsocietaCombo"
        Me.VsocietaCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VsocietaCombo.Size = New System.Drawing.Size(161, 21)
        Me.VsocietaCombo.TabIndex = 2
        Me.VsocietaCombo.Text = "VsocietaCombo"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(81, 21)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = " Password"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(81, 21)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = " Utente"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(81, 21)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = " Società"
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.Color.White
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Controls.Add(Me.Command3)
        Me.Picture2.Controls.Add(Me.Label10)
        Me.Picture2.Controls.Add(Me.Label7)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(8, 320)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(473, 105)
        Me.Picture2.TabIndex = 23
        Me.Picture2.TabStop = True
        Me.Picture2.Visible = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(376, 64)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(81, 33)
        Me.Command3.TabIndex = 25
        Me.Command3.Text = "FINE"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(401, 17)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Inserire il codice di registrazione per attivare il programma"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(193, 17)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "SUPERO GIORNI DI PROVA"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.White
        Me.Frame1.Controls.Add(Me.Picture3)
        Me.Frame1.Controls.Add(Me.Command4)
        Me.Frame1.Controls.Add(Me.Vsocieta)
        Me.Frame1.Controls.Add(Me.Cesci)
        Me.Frame1.Controls.Add(Me.ImgPgm)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.lblCopyright)
        Me.Frame1.Controls.Add(Me.lblVersion)
        Me.Frame1.Controls.Add(Me.lblOS)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(480, 305)
        Me.Frame1.TabIndex = 28
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(320, 280)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(145, 19)
        Me.Command4.TabIndex = 33
        Me.Command4.Text = "Registra la copia in Uso"
        Me.Command4.UseVisualStyleBackColor = False
        '
        'Vsocieta
        '
        Me.Vsocieta.AcceptsReturn = True
        Me.Vsocieta.BackColor = System.Drawing.SystemColors.Window
        Me.Vsocieta.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vsocieta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vsocieta.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Vsocieta.Location = New System.Drawing.Point(168, 224)
        Me.Vsocieta.MaxLength = 0
        Me.Vsocieta.Name = "Vsocieta"
        Me.Vsocieta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vsocieta.Size = New System.Drawing.Size(25, 20)
        Me.Vsocieta.TabIndex = 13
        Me.Vsocieta.Text = "01"
        Me.Vsocieta.Visible = False
        '
        'Cesci
        '
        Me.Cesci.BackColor = System.Drawing.SystemColors.Control
        Me.Cesci.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cesci.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Cesci.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cesci.Location = New System.Drawing.Point(408, 232)
        Me.Cesci.Name = "Cesci"
        Me.Cesci.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cesci.Size = New System.Drawing.Size(57, 25)
        Me.Cesci.TabIndex = 10
        Me.Cesci.Text = "Esci"
        Me.Cesci.UseVisualStyleBackColor = False
        Me.Cesci.Visible = False
        '
        'ImgPgm
        '
        Me.ImgPgm.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImgPgm.Location = New System.Drawing.Point(8, 8)
        Me.ImgPgm.Name = "ImgPgm"
        Me.ImgPgm.Size = New System.Drawing.Size(472, 296)
        Me.ImgPgm.TabIndex = 37
        Me.ImgPgm.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 240)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(105, 17)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "info@softwarehouse.example"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 224)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(113, 17)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "www.softwarehouse.example"
        '
        'lblCopyright
        '
        Me.lblCopyright.BackColor = System.Drawing.Color.White
        Me.lblCopyright.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCopyright.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCopyright.Location = New System.Drawing.Point(224, 216)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCopyright.Size = New System.Drawing.Size(169, 25)
        Me.lblCopyright.TabIndex = 7
        Me.lblCopyright.Text = "Copyright"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.White
        Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersion.Location = New System.Drawing.Point(8, 208)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVersion.Size = New System.Drawing.Size(62, 16)
        Me.lblVersion.TabIndex = 8
        Me.lblVersion.Text = "Versione"
        '
        'lblOS
        '
        Me.lblOS.AutoSize = True
        Me.lblOS.BackColor = System.Drawing.Color.White
        Me.lblOS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOS.Location = New System.Drawing.Point(224, 248)
        Me.lblOS.Name = "lblOS"
        Me.lblOS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOS.Size = New System.Drawing.Size(79, 14)
        Me.lblOS.TabIndex = 9
        Me.lblOS.Text = "Piattaforma : "
        '
        'lblLicenseTo
        '
        Me.lblLicenseTo.BackColor = System.Drawing.Color.Transparent
        Me.lblLicenseTo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLicenseTo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicenseTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLicenseTo.Location = New System.Drawing.Point(8, 424)
        Me.lblLicenseTo.Name = "lblLicenseTo"
        Me.lblLicenseTo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLicenseTo.Size = New System.Drawing.Size(457, 17)
        Me.lblLicenseTo.TabIndex = 6
        Me.lblLicenseTo.Text = "Concesso in licenza a"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 440)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(81, 17)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Giorni In Uso"
        '
        'txtUsedDays
        '
        Me.txtUsedDays.BackColor = System.Drawing.Color.Transparent
        Me.txtUsedDays.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtUsedDays.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtUsedDays.Location = New System.Drawing.Point(120, 440)
        Me.txtUsedDays.Name = "txtUsedDays"
        Me.txtUsedDays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUsedDays.Size = New System.Drawing.Size(40, 17)
        Me.txtUsedDays.TabIndex = 21
        '
        'txtRegisteredUser
        '
        Me.txtRegisteredUser.BackColor = System.Drawing.Color.Transparent
        Me.txtRegisteredUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtRegisteredUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtRegisteredUser.Location = New System.Drawing.Point(8, 472)
        Me.txtRegisteredUser.Name = "txtRegisteredUser"
        Me.txtRegisteredUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRegisteredUser.Size = New System.Drawing.Size(257, 17)
        Me.txtRegisteredUser.TabIndex = 20
        '
        'frmSplash
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(498, 456)
        Me.ControlBox = False
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.lblLicenseTo)
        Me.Controls.Add(Me.txtRegisteredUser)
        Me.Controls.Add(Me.txtUsedDays)
        Me.Controls.Add(Me.Label9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(146, 97)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestionale  GeERP"
        Me.Picture3.ResumeLayout(False)
        Me.Picture3.PerformLayout()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.Picture2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.ImgPgm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
