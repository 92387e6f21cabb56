<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FtabelleUSER
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FtabelleUSER))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.Vcampo10 = New System.Windows.Forms.TextBox()
        Me.Vcampo9 = New System.Windows.Forms.TextBox()
        Me.Vcampo8 = New System.Windows.Forms.TextBox()
        Me.Vcampo7 = New System.Windows.Forms.TextBox()
        Me.Vcampo6 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Vcampo5 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Vcampo4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Vcampo3 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Vcampo2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Vcampo1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Vdescr = New System.Windows.Forms.TextBox()
        Me.VKEY = New System.Windows.Forms.TextBox()
        Me.VCodice = New System.Windows.Forms.TextBox()
        Me._Label_2 = New System.Windows.Forms.Label()
        Me.VdescrizioneTabella = New System.Windows.Forms.Label()
        Me._lblLabels_2 = New System.Windows.Forms.Label()
        Me._lblLabels_0 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BFINE = New System.Windows.Forms.ToolStripButton()
        Me.Bcerca = New System.Windows.Forms.ToolStripButton()
        Me.BREGISTRA = New System.Windows.Forms.ToolStripButton()
        Me.BNUOVO = New System.Windows.Forms.ToolStripButton()
        Me.BCANCELLA = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Vcampo10)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Vcampo9)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Vcampo8)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Vcampo7)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Vcampo6)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label10)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label9)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label8)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label7)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label6)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Vcampo5)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label5)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Vcampo4)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label4)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Vcampo3)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label3)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Vcampo2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Vcampo1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ListView1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Vdescr)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.VKEY)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.VCodice)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me._Label_2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.VdescrizioneTabella)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me._lblLabels_2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me._lblLabels_0)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ToolStrip1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.StatusStrip1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(892, 637)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(892, 662)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'Vcampo10
        '
        Me.Vcampo10.AcceptsReturn = True
        Me.Vcampo10.BackColor = System.Drawing.SystemColors.Window
        Me.Vcampo10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vcampo10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vcampo10.Location = New System.Drawing.Point(696, 504)
        Me.Vcampo10.MaxLength = 60
        Me.Vcampo10.Name = "Vcampo10"
        Me.Vcampo10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vcampo10.Size = New System.Drawing.Size(32, 20)
        Me.Vcampo10.TabIndex = 331
        Me.Vcampo10.Visible = False
        '
        'Vcampo9
        '
        Me.Vcampo9.AcceptsReturn = True
        Me.Vcampo9.BackColor = System.Drawing.SystemColors.Window
        Me.Vcampo9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vcampo9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vcampo9.Location = New System.Drawing.Point(512, 536)
        Me.Vcampo9.MaxLength = 60
        Me.Vcampo9.Name = "Vcampo9"
        Me.Vcampo9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vcampo9.Size = New System.Drawing.Size(32, 20)
        Me.Vcampo9.TabIndex = 331
        Me.Vcampo9.Visible = False
        '
        'Vcampo8
        '
        Me.Vcampo8.AcceptsReturn = True
        Me.Vcampo8.BackColor = System.Drawing.SystemColors.Window
        Me.Vcampo8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vcampo8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vcampo8.Location = New System.Drawing.Point(512, 504)
        Me.Vcampo8.MaxLength = 60
        Me.Vcampo8.Name = "Vcampo8"
        Me.Vcampo8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vcampo8.Size = New System.Drawing.Size(32, 20)
        Me.Vcampo8.TabIndex = 331
        Me.Vcampo8.Visible = False
        '
        'Vcampo7
        '
        Me.Vcampo7.AcceptsReturn = True
        Me.Vcampo7.BackColor = System.Drawing.SystemColors.Window
        Me.Vcampo7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vcampo7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vcampo7.Location = New System.Drawing.Point(336, 536)
        Me.Vcampo7.MaxLength = 60
        Me.Vcampo7.Name = "Vcampo7"
        Me.Vcampo7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vcampo7.Size = New System.Drawing.Size(32, 20)
        Me.Vcampo7.TabIndex = 331
        Me.Vcampo7.Visible = False
        '
        'Vcampo6
        '
        Me.Vcampo6.AcceptsReturn = True
        Me.Vcampo6.BackColor = System.Drawing.SystemColors.Window
        Me.Vcampo6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vcampo6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vcampo6.Location = New System.Drawing.Point(336, 504)
        Me.Vcampo6.MaxLength = 60
        Me.Vcampo6.Name = "Vcampo6"
        Me.Vcampo6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vcampo6.Size = New System.Drawing.Size(32, 20)
        Me.Vcampo6.TabIndex = 331
        Me.Vcampo6.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FloralWhite
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(576, 504)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(112, 20)
        Me.Label10.TabIndex = 332
        Me.Label10.Text = " Abilita Verifica"
        Me.Label10.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FloralWhite
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(392, 536)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(112, 20)
        Me.Label9.TabIndex = 332
        Me.Label9.Text = " Abilita Verifica"
        Me.Label9.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FloralWhite
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(392, 504)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(112, 20)
        Me.Label8.TabIndex = 332
        Me.Label8.Text = " Abilita Verifica"
        Me.Label8.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FloralWhite
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(216, 536)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(112, 20)
        Me.Label7.TabIndex = 332
        Me.Label7.Text = " Abilita Verifica"
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FloralWhite
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(216, 504)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(112, 20)
        Me.Label6.TabIndex = 332
        Me.Label6.Text = " Abilita Verifica"
        Me.Label6.Visible = False
        '
        'Vcampo5
        '
        Me.Vcampo5.AcceptsReturn = True
        Me.Vcampo5.BackColor = System.Drawing.SystemColors.Window
        Me.Vcampo5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vcampo5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vcampo5.Location = New System.Drawing.Point(128, 536)
        Me.Vcampo5.MaxLength = 60
        Me.Vcampo5.Name = "Vcampo5"
        Me.Vcampo5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vcampo5.Size = New System.Drawing.Size(32, 20)
        Me.Vcampo5.TabIndex = 329
        Me.Vcampo5.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FloralWhite
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 536)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(112, 20)
        Me.Label5.TabIndex = 330
        Me.Label5.Text = " Abilita Verifica"
        Me.Label5.Visible = False
        '
        'Vcampo4
        '
        Me.Vcampo4.AcceptsReturn = True
        Me.Vcampo4.BackColor = System.Drawing.SystemColors.Window
        Me.Vcampo4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vcampo4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vcampo4.Location = New System.Drawing.Point(128, 504)
        Me.Vcampo4.MaxLength = 60
        Me.Vcampo4.Name = "Vcampo4"
        Me.Vcampo4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vcampo4.Size = New System.Drawing.Size(32, 20)
        Me.Vcampo4.TabIndex = 327
        Me.Vcampo4.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FloralWhite
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 504)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(112, 20)
        Me.Label4.TabIndex = 328
        Me.Label4.Text = " Abilita Verifica"
        Me.Label4.Visible = False
        '
        'Vcampo3
        '
        Me.Vcampo3.AcceptsReturn = True
        Me.Vcampo3.BackColor = System.Drawing.SystemColors.Window
        Me.Vcampo3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vcampo3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vcampo3.Location = New System.Drawing.Point(128, 472)
        Me.Vcampo3.MaxLength = 60
        Me.Vcampo3.Name = "Vcampo3"
        Me.Vcampo3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vcampo3.Size = New System.Drawing.Size(32, 20)
        Me.Vcampo3.TabIndex = 325
        Me.Vcampo3.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FloralWhite
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 472)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(112, 20)
        Me.Label3.TabIndex = 326
        Me.Label3.Text = " Abilita Verifica"
        Me.Label3.Visible = False
        '
        'Vcampo2
        '
        Me.Vcampo2.AcceptsReturn = True
        Me.Vcampo2.BackColor = System.Drawing.SystemColors.Window
        Me.Vcampo2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vcampo2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vcampo2.Location = New System.Drawing.Point(128, 440)
        Me.Vcampo2.MaxLength = 60
        Me.Vcampo2.Name = "Vcampo2"
        Me.Vcampo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vcampo2.Size = New System.Drawing.Size(416, 20)
        Me.Vcampo2.TabIndex = 323
        Me.Vcampo2.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FloralWhite
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 440)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(112, 20)
        Me.Label2.TabIndex = 324
        Me.Label2.Text = " Funzione"
        Me.Label2.Visible = False
        '
        'Vcampo1
        '
        Me.Vcampo1.AcceptsReturn = True
        Me.Vcampo1.BackColor = System.Drawing.SystemColors.Window
        Me.Vcampo1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vcampo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vcampo1.Location = New System.Drawing.Point(128, 408)
        Me.Vcampo1.MaxLength = 60
        Me.Vcampo1.Name = "Vcampo1"
        Me.Vcampo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vcampo1.Size = New System.Drawing.Size(416, 20)
        Me.Vcampo1.TabIndex = 321
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FloralWhite
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 408)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(112, 20)
        Me.Label1.TabIndex = 322
        Me.Label1.Text = " Password"
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(8, 40)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(872, 288)
        Me.ListView1.TabIndex = 320
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.List
        '
        'Vdescr
        '
        Me.Vdescr.AcceptsReturn = True
        Me.Vdescr.BackColor = System.Drawing.SystemColors.Window
        Me.Vdescr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Vdescr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Vdescr.Location = New System.Drawing.Point(128, 376)
        Me.Vdescr.MaxLength = 60
        Me.Vdescr.Name = "Vdescr"
        Me.Vdescr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vdescr.Size = New System.Drawing.Size(760, 20)
        Me.Vdescr.TabIndex = 318
        '
        'VKEY
        '
        Me.VKEY.AcceptsReturn = True
        Me.VKEY.BackColor = System.Drawing.SystemColors.Window
        Me.VKEY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VKEY.Enabled = False
        Me.VKEY.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VKEY.Location = New System.Drawing.Point(136, 8)
        Me.VKEY.MaxLength = 20
        Me.VKEY.Name = "VKEY"
        Me.VKEY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VKEY.Size = New System.Drawing.Size(225, 20)
        Me.VKEY.TabIndex = 316
        '
        'VCodice
        '
        Me.VCodice.AcceptsReturn = True
        Me.VCodice.BackColor = System.Drawing.SystemColors.Window
        Me.VCodice.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VCodice.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VCodice.Location = New System.Drawing.Point(152, 344)
        Me.VCodice.MaxLength = 20
        Me.VCodice.Name = "VCodice"
        Me.VCodice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VCodice.Size = New System.Drawing.Size(376, 20)
        Me.VCodice.TabIndex = 313
        '
        '_Label_2
        '
        Me._Label_2.BackColor = System.Drawing.Color.FloralWhite
        Me._Label_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_2.Location = New System.Drawing.Point(8, 376)
        Me._Label_2.Name = "_Label_2"
        Me._Label_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_2.Size = New System.Drawing.Size(112, 20)
        Me._Label_2.TabIndex = 319
        Me._Label_2.Text = " Descrizione"
        '
        'VdescrizioneTabella
        '
        Me.VdescrizioneTabella.BackColor = System.Drawing.Color.White
        Me.VdescrizioneTabella.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.VdescrizioneTabella.Cursor = System.Windows.Forms.Cursors.Default
        Me.VdescrizioneTabella.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VdescrizioneTabella.Location = New System.Drawing.Point(400, 8)
        Me.VdescrizioneTabella.Name = "VdescrizioneTabella"
        Me.VdescrizioneTabella.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VdescrizioneTabella.Size = New System.Drawing.Size(121, 21)
        Me.VdescrizioneTabella.TabIndex = 317
        Me.VdescrizioneTabella.Visible = False
        '
        '_lblLabels_2
        '
        Me._lblLabels_2.BackColor = System.Drawing.Color.MistyRose
        Me._lblLabels_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblLabels_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLabels_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLabels_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_2.Location = New System.Drawing.Point(8, 8)
        Me._lblLabels_2.Name = "_lblLabels_2"
        Me._lblLabels_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLabels_2.Size = New System.Drawing.Size(121, 21)
        Me._lblLabels_2.TabIndex = 315
        Me._lblLabels_2.Text = " TABELLA"
        '
        '_lblLabels_0
        '
        Me._lblLabels_0.BackColor = System.Drawing.Color.MistyRose
        Me._lblLabels_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblLabels_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLabels_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLabels_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_0.Location = New System.Drawing.Point(8, 344)
        Me._lblLabels_0.Name = "_lblLabels_0"
        Me._lblLabels_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLabels_0.Size = New System.Drawing.Size(128, 20)
        Me._lblLabels_0.TabIndex = 314
        Me._lblLabels_0.Text = "CODICE UTENTE"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(36, 36)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BFINE, Me.Bcerca, Me.BREGISTRA, Me.BNUOVO, Me.BCANCELLA})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 578)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(892, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BFINE
        '
        Me.BFINE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BFINE.Name = "BFINE"
        Me.BFINE.Size = New System.Drawing.Size(31, 22)
        Me.BFINE.Text = "Fine"
        Me.BFINE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Bcerca
        '
        Me.Bcerca.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Bcerca.Name = "Bcerca"
        Me.Bcerca.Size = New System.Drawing.Size(39, 22)
        Me.Bcerca.Text = "Cerca"
        Me.Bcerca.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BREGISTRA
        '
        Me.BREGISTRA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BREGISTRA.Name = "BREGISTRA"
        Me.BREGISTRA.Size = New System.Drawing.Size(51, 22)
        Me.BREGISTRA.Text = "Registra"
        Me.BREGISTRA.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BNUOVO
        '
        Me.BNUOVO.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BNUOVO.Name = "BNUOVO"
        Me.BNUOVO.Size = New System.Drawing.Size(42, 22)
        Me.BNUOVO.Text = "Nuovo"
        Me.BNUOVO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BCANCELLA
        '
        Me.BCANCELLA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BCANCELLA.Name = "BCANCELLA"
        Me.BCANCELLA.Size = New System.Drawing.Size(51, 22)
        Me.BCANCELLA.Text = "Cancella"
        Me.BCANCELLA.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 603)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(892, 34)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'FtabelleUSER
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 662)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FtabelleUSER"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione Utenti Password"
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BFINE As System.Windows.Forms.ToolStripButton
    Friend WithEvents Bcerca As System.Windows.Forms.ToolStripButton
    Friend WithEvents BREGISTRA As System.Windows.Forms.ToolStripButton
    Friend WithEvents BNUOVO As System.Windows.Forms.ToolStripButton
    Friend WithEvents BCANCELLA As System.Windows.Forms.ToolStripButton
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Public WithEvents Vdescr As System.Windows.Forms.TextBox
    Public WithEvents VKEY As System.Windows.Forms.TextBox
    Public WithEvents VCodice As System.Windows.Forms.TextBox
    Public WithEvents _Label_2 As System.Windows.Forms.Label
    Public WithEvents VdescrizioneTabella As System.Windows.Forms.Label
    Public WithEvents _lblLabels_2 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_0 As System.Windows.Forms.Label
    Public WithEvents Vcampo4 As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Vcampo3 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Vcampo2 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Vcampo1 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Vcampo10 As System.Windows.Forms.TextBox
    Public WithEvents Vcampo9 As System.Windows.Forms.TextBox
    Public WithEvents Vcampo8 As System.Windows.Forms.TextBox
    Public WithEvents Vcampo7 As System.Windows.Forms.TextBox
    Public WithEvents Vcampo6 As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Vcampo5 As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
End Class
