<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMail
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
	Public WithEvents VCodCli1 As System.Windows.Forms.TextBox
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents OGGETTO As System.Windows.Forms.TextBox
	Public WithEvents Email As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_14 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Public WithEvents txtToEmail As System.Windows.Forms.TextBox
    Public WithEvents txtMessaggio As System.Windows.Forms.TextBox
    Public WithEvents txtOggetto As System.Windows.Forms.TextBox
    Public WithEvents txtCcEmail As System.Windows.Forms.TextBox
    Public WithEvents txtCcnEmail As System.Windows.Forms.TextBox
    Public WithEvents txtFromEmail As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Public WithEvents txtAllegato As System.Windows.Forms.TextBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BESCI As System.Windows.Forms.ToolStripButton
    Friend WithEvents BINVIA As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Bfine As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Private Shared m_vb6FormDefInstance As FormMail
	Private Shared m_InitializingDefInstance As Boolean
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMail))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.VCodCli1 = New System.Windows.Forms.TextBox()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.OGGETTO = New System.Windows.Forms.TextBox()
        Me.Email = New System.Windows.Forms.TextBox()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me._lblLabels_14 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.txtMessaggio = New System.Windows.Forms.TextBox()
        Me.txtOggetto = New System.Windows.Forms.TextBox()
        Me.txtToEmail = New System.Windows.Forms.TextBox()
        Me.txtCcEmail = New System.Windows.Forms.TextBox()
        Me.txtCcnEmail = New System.Windows.Forms.TextBox()
        Me.txtFromEmail = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.txtAllegato = New System.Windows.Forms.TextBox()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BESCI = New System.Windows.Forms.ToolStripButton()
        Me.BINVIA = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Bfine = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1.Location = New System.Drawing.Point(496, 8)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(273, 21)
        Me.Combo1.TabIndex = 10
        '
        'VCodCli1
        '
        Me.VCodCli1.AcceptsReturn = True
        Me.VCodCli1.BackColor = System.Drawing.SystemColors.Window
        Me.VCodCli1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VCodCli1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VCodCli1.Location = New System.Drawing.Point(640, 48)
        Me.VCodCli1.MaxLength = 10
        Me.VCodCli1.Name = "VCodCli1"
        Me.VCodCli1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VCodCli1.Size = New System.Drawing.Size(81, 20)
        Me.VCodCli1.TabIndex = 8
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(720, 48)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(25, 21)
        Me.Command3.TabIndex = 7
        Me.Command3.Text = "..."
        Me.Command3.UseVisualStyleBackColor = False
        '
        'OGGETTO
        '
        Me.OGGETTO.AcceptsReturn = True
        Me.OGGETTO.BackColor = System.Drawing.SystemColors.Window
        Me.OGGETTO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.OGGETTO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OGGETTO.Location = New System.Drawing.Point(120, 80)
        Me.OGGETTO.MaxLength = 0
        Me.OGGETTO.Name = "OGGETTO"
        Me.OGGETTO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OGGETTO.Size = New System.Drawing.Size(649, 20)
        Me.OGGETTO.TabIndex = 4
        '
        'Email
        '
        Me.Email.AcceptsReturn = True
        Me.Email.BackColor = System.Drawing.SystemColors.Window
        Me.Email.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Email.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Email.Location = New System.Drawing.Point(120, 48)
        Me.Email.MaxLength = 0
        Me.Email.Name = "Email"
        Me.Email.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Email.Size = New System.Drawing.Size(369, 20)
        Me.Email.TabIndex = 2
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(8, 112)
        Me.Text1.MaxLength = 0
        Me.Text1.Multiline = True
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Text1.Size = New System.Drawing.Size(769, 312)
        Me.Text1.TabIndex = 1
        Me.Text1.WordWrap = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(320, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(153, 21)
        Me.Label21.TabIndex = 11
        Me.Label21.Text = " Nome Stampante"
        '
        '_lblLabels_14
        '
        Me._lblLabels_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblLabels_14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblLabels_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLabels_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLabels_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_14.Location = New System.Drawing.Point(504, 48)
        Me._lblLabels_14.Name = "_lblLabels_14"
        Me._lblLabels_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLabels_14.Size = New System.Drawing.Size(129, 21)
        Me._lblLabels_14.TabIndex = 9
        Me._lblLabels_14.Text = " Cod. Cliente"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(105, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = " Oggetto :"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(105, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = " Indirizzo E-mail"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(273, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Spedizione Stampe con E-MAIL"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.StatusBar1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 441)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(779, 85)
        Me.Panel1.TabIndex = 297
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 53)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(779, 32)
        Me.StatusBar1.TabIndex = 0
        '
        'txtMessaggio
        '
        Me.txtMessaggio.AcceptsReturn = True
        Me.txtMessaggio.BackColor = System.Drawing.SystemColors.Window
        Me.txtMessaggio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMessaggio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMessaggio.Location = New System.Drawing.Point(8, 200)
        Me.txtMessaggio.MaxLength = 0
        Me.txtMessaggio.Multiline = True
        Me.txtMessaggio.Name = "txtMessaggio"
        Me.txtMessaggio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMessaggio.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessaggio.Size = New System.Drawing.Size(720, 232)
        Me.txtMessaggio.TabIndex = 301
        '
        'txtOggetto
        '
        Me.txtOggetto.AcceptsReturn = True
        Me.txtOggetto.BackColor = System.Drawing.SystemColors.Window
        Me.txtOggetto.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOggetto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOggetto.Location = New System.Drawing.Point(96, 144)
        Me.txtOggetto.MaxLength = 0
        Me.txtOggetto.Name = "txtOggetto"
        Me.txtOggetto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOggetto.Size = New System.Drawing.Size(560, 20)
        Me.txtOggetto.TabIndex = 299
        '
        'txtToEmail
        '
        Me.txtToEmail.AcceptsReturn = True
        Me.txtToEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtToEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtToEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtToEmail.Location = New System.Drawing.Point(96, 48)
        Me.txtToEmail.MaxLength = 100
        Me.txtToEmail.Name = "txtToEmail"
        Me.txtToEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtToEmail.Size = New System.Drawing.Size(560, 20)
        Me.txtToEmail.TabIndex = 297
        '
        'txtCcEmail
        '
        Me.txtCcEmail.AcceptsReturn = True
        Me.txtCcEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtCcEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCcEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCcEmail.Location = New System.Drawing.Point(96, 80)
        Me.txtCcEmail.MaxLength = 100
        Me.txtCcEmail.Name = "txtCcEmail"
        Me.txtCcEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCcEmail.Size = New System.Drawing.Size(560, 20)
        Me.txtCcEmail.TabIndex = 297
        '
        'txtCcnEmail
        '
        Me.txtCcnEmail.AcceptsReturn = True
        Me.txtCcnEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtCcnEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCcnEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCcnEmail.Location = New System.Drawing.Point(96, 112)
        Me.txtCcnEmail.MaxLength = 100
        Me.txtCcnEmail.Name = "txtCcnEmail"
        Me.txtCcnEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCcnEmail.Size = New System.Drawing.Size(560, 20)
        Me.txtCcnEmail.TabIndex = 297
        '
        'txtFromEmail
        '
        Me.txtFromEmail.AcceptsReturn = True
        Me.txtFromEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtFromEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFromEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFromEmail.Location = New System.Drawing.Point(96, 16)
        Me.txtFromEmail.MaxLength = 100
        Me.txtFromEmail.Name = "txtFromEmail"
        Me.txtFromEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFromEmail.Size = New System.Drawing.Size(560, 20)
        Me.txtFromEmail.TabIndex = 297
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FloralWhite
        Me.Button1.Location = New System.Drawing.Point(8, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 21)
        Me.Button1.TabIndex = 304
        Me.Button1.Text = " Da.."
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FloralWhite
        Me.Button2.Location = New System.Drawing.Point(8, 48)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 21)
        Me.Button2.TabIndex = 304
        Me.Button2.Text = " A.."
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FloralWhite
        Me.Button3.Location = New System.Drawing.Point(8, 80)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(72, 21)
        Me.Button3.TabIndex = 304
        Me.Button3.Text = " Cc.."
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FloralWhite
        Me.Button4.Location = New System.Drawing.Point(8, 112)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(72, 21)
        Me.Button4.TabIndex = 304
        Me.Button4.Text = " Ccn.."
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.UseVisualStyleBackColor = False
        '
        'txtAllegato
        '
        Me.txtAllegato.AcceptsReturn = True
        Me.txtAllegato.BackColor = System.Drawing.SystemColors.Window
        Me.txtAllegato.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAllegato.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAllegato.Location = New System.Drawing.Point(104, 456)
        Me.txtAllegato.MaxLength = 0
        Me.txtAllegato.Name = "txtAllegato"
        Me.txtAllegato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAllegato.Size = New System.Drawing.Size(560, 20)
        Me.txtAllegato.TabIndex = 299
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(664, 456)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(25, 21)
        Me.Command1.TabIndex = 305
        Me.Command1.Text = "..."
        Me.Command1.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FloralWhite
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(8, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 21)
        Me.Label4.TabIndex = 306
        Me.Label4.Text = "Oggetto"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FloralWhite
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(8, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 21)
        Me.Label5.TabIndex = 307
        Me.Label5.Text = "Testo"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FloralWhite
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(8, 456)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 21)
        Me.Label6.TabIndex = 308
        Me.Label6.Text = "Allegato"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 551)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(746, 32)
        Me.StatusStrip1.TabIndex = 309
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BESCI, Me.ToolStripSeparator4, Me.BINVIA, Me.ToolStripSeparator3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 499)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(746, 52)
        Me.ToolStrip1.TabIndex = 310
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BESCI
        '
        Me.BESCI.Image = CType(resources.GetObject("BESCI.Image"), System.Drawing.Image)
        Me.BESCI.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BESCI.Name = "BESCI"
        Me.BESCI.Size = New System.Drawing.Size(36, 49)
        Me.BESCI.Text = "Esci"
        Me.BESCI.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BINVIA
        '
        Me.BINVIA.Image = CType(My.Resources.mailsingola, System.Drawing.Image)
        Me.BINVIA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BINVIA.Name = "BINVIA"
        Me.BINVIA.Size = New System.Drawing.Size(56, 49)
        Me.BINVIA.Text = "Invia Mail"
        Me.BINVIA.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 54)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 54)
        '
        'Bfine
        '
        Me.Bfine.Name = "Bfine"
        Me.Bfine.Size = New System.Drawing.Size(23, 23)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 52)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 52)
        '
        'FormMail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(746, 583)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtMessaggio)
        Me.Controls.Add(Me.txtOggetto)
        Me.Controls.Add(Me.txtToEmail)
        Me.Controls.Add(Me.txtCcEmail)
        Me.Controls.Add(Me.txtCcnEmail)
        Me.Controls.Add(Me.txtFromEmail)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.txtAllegato)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 45)
        Me.MaximizeBox = False
        Me.Name = "FormMail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Public Shared Property DefInstance() As FormMail
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New FormMail()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As FormMail)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region 
End Class
