<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMENU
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FMENU))
    Me.Button1 = New System.Windows.Forms.Button()
    Me.Button2 = New System.Windows.Forms.Button()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.ButStampa = New System.Windows.Forms.Button()
    Me.Button7 = New System.Windows.Forms.Button()
    Me.Button8 = New System.Windows.Forms.Button()
    Me.ListView1 = New System.Windows.Forms.ListView()
    Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
    Me.TabelleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.GestioneTabellaUtentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.TabellaScadenzeCantieriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.TabellaScadenzeGeneraliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Button11 = New System.Windows.Forms.Button()
    Me.ButFINE = New System.Windows.Forms.Button()
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.MenuStrip1.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    Me.SuspendLayout()
    '
    'Button1
    '
    Me.Button1.Location = New System.Drawing.Point(6, 19)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(232, 24)
    Me.Button1.TabIndex = 0
    Me.Button1.Text = "IMMISSIONE SCADENZE GENERALI"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'Button2
    '
    Me.Button2.Location = New System.Drawing.Point(6, 56)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(232, 24)
    Me.Button2.TabIndex = 1
    Me.Button2.Text = "IMMISSIONE SCADENZE CANTIERI"
    Me.Button2.UseVisualStyleBackColor = True
    Me.Button2.Visible = False
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.Button2)
    Me.GroupBox1.Controls.Add(Me.Button1)
    Me.GroupBox1.Location = New System.Drawing.Point(112, 568)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(256, 88)
    Me.GroupBox1.TabIndex = 7
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Gestione"
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.ButStampa)
    Me.GroupBox2.Controls.Add(Me.Button7)
    Me.GroupBox2.Controls.Add(Me.Button8)
    Me.GroupBox2.Location = New System.Drawing.Point(384, 568)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(248, 88)
    Me.GroupBox2.TabIndex = 8
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Interrogazione"
    '
    'ButStampa
    '
    Me.ButStampa.Location = New System.Drawing.Point(8, 56)
    Me.ButStampa.Name = "ButStampa"
    Me.ButStampa.Size = New System.Drawing.Size(232, 24)
    Me.ButStampa.TabIndex = 2
    Me.ButStampa.Text = "STAMPA SCADENZE"
    Me.ButStampa.UseVisualStyleBackColor = True
    Me.ButStampa.Visible = False
    '
    'Button7
    '
    Me.Button7.Location = New System.Drawing.Point(8, 19)
    Me.Button7.Name = "Button7"
    Me.Button7.Size = New System.Drawing.Size(232, 24)
    Me.Button7.TabIndex = 1
    Me.Button7.Text = "CALENARIO SCADENZE"
    Me.Button7.UseVisualStyleBackColor = True
    Me.Button8.Location = New System.Drawing.Point(8, 56)
    Me.Button8.Name = "Button8"
    Me.Button8.Size = New System.Drawing.Size(232, 24)
    Me.Button8.Text = "INTERROGAZIONE AZIONI CORRETTIVE"
    '
    'ListView1
    '
    Me.ListView1.Location = New System.Drawing.Point(8, 48)
    Me.ListView1.Name = "ListView1"
    Me.ListView1.Size = New System.Drawing.Size(1000, 512)
    Me.ListView1.TabIndex = 304
    Me.ListView1.UseCompatibleStateImageBehavior = False
    Me.ListView1.View = System.Windows.Forms.View.List
    '
    'MenuStrip1
    '
    Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabelleToolStripMenuItem})
    Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
    Me.MenuStrip1.Name = "MenuStrip1"
    Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
    Me.MenuStrip1.TabIndex = 306
    Me.MenuStrip1.Text = "MenuStrip1"
    '
    'TabelleToolStripMenuItem
    '
    Me.TabelleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GestioneTabellaUtentiToolStripMenuItem, Me.TabellaScadenzeCantieriToolStripMenuItem, Me.TabellaScadenzeGeneraliToolStripMenuItem})
    Me.TabelleToolStripMenuItem.Image = My.Resources.Resources.cab
    Me.TabelleToolStripMenuItem.Name = "TabelleToolStripMenuItem"
    Me.TabelleToolStripMenuItem.Size = New System.Drawing.Size(73, 20)
    Me.TabelleToolStripMenuItem.Text = "Tabelle"
    '
    'GestioneTabellaUtentiToolStripMenuItem
    '
    Me.GestioneTabellaUtentiToolStripMenuItem.Image = My.Resources.Resources.user
    Me.GestioneTabellaUtentiToolStripMenuItem.Name = "GestioneTabellaUtentiToolStripMenuItem"
    Me.GestioneTabellaUtentiToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
    Me.GestioneTabellaUtentiToolStripMenuItem.Text = "Gestione Tabella Utenti"
    Me.GestioneTabellaUtentiToolStripMenuItem.Visible = False
    '
    'TabellaScadenzeCantieriToolStripMenuItem
    '
    Me.TabellaScadenzeCantieriToolStripMenuItem.Image = My.Resources.Resources.repair
    Me.TabellaScadenzeCantieriToolStripMenuItem.Name = "TabellaScadenzeCantieriToolStripMenuItem"
    Me.TabellaScadenzeCantieriToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
    Me.TabellaScadenzeCantieriToolStripMenuItem.Text = "Tabella Scadenze Cantieri"
    Me.TabellaScadenzeCantieriToolStripMenuItem.Visible = False
    '
    'TabellaScadenzeGeneraliToolStripMenuItem
    '
    Me.TabellaScadenzeGeneraliToolStripMenuItem.Image = My.Resources.Resources.propertiesORoptions
    Me.TabellaScadenzeGeneraliToolStripMenuItem.Name = "TabellaScadenzeGeneraliToolStripMenuItem"
    Me.TabellaScadenzeGeneraliToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
    Me.TabellaScadenzeGeneraliToolStripMenuItem.Text = "Tabella Scadenze Generali"
    '
    'Button11
    '
    Me.Button11.Image = My.Resources.Resources.Ricerca
    Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Button11.Location = New System.Drawing.Point(8, 568)
    Me.Button11.Name = "Button11"
    Me.Button11.Size = New System.Drawing.Size(88, 40)
    Me.Button11.TabIndex = 305
    Me.Button11.Text = "Aggiorna"
    Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button11.UseVisualStyleBackColor = True
    '
    'ButFINE
    '
    Me.ButFINE.Image = CType(resources.GetObject("ButFINE.Image"), System.Drawing.Image)
    Me.ButFINE.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ButFINE.Location = New System.Drawing.Point(928, 568)
    Me.ButFINE.Name = "ButFINE"
    Me.ButFINE.Size = New System.Drawing.Size(80, 40)
    Me.ButFINE.TabIndex = 9
    Me.ButFINE.Text = "FINE"
    Me.ButFINE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.ButFINE.UseVisualStyleBackColor = True
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.Label9)
    Me.GroupBox3.Controls.Add(Me.Label10)
    Me.GroupBox3.Controls.Add(Me.Label8)
    Me.GroupBox3.Controls.Add(Me.Label7)
    Me.GroupBox3.Controls.Add(Me.Label6)
    Me.GroupBox3.Controls.Add(Me.Label5)
    Me.GroupBox3.Controls.Add(Me.Label4)
    Me.GroupBox3.Controls.Add(Me.Label3)
    Me.GroupBox3.Controls.Add(Me.Label2)
    Me.GroupBox3.Controls.Add(Me.Label1)
    Me.GroupBox3.Location = New System.Drawing.Point(648, 568)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(248, 88)
    Me.GroupBox3.TabIndex = 307
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "Legenda"
    '
    'Label9
    '
    Me.Label9.BackColor = System.Drawing.Color.Salmon
    Me.Label9.Location = New System.Drawing.Point(8, 24)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(16, 13)
    Me.Label9.TabIndex = 9
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.Location = New System.Drawing.Point(32, 24)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(29, 13)
    Me.Label10.TabIndex = 8
    Me.Label10.Text = "Oggi"
    '
    'Label8
    '
    Me.Label8.BackColor = System.Drawing.Color.SkyBlue
    Me.Label8.Location = New System.Drawing.Point(144, 48)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(16, 13)
    Me.Label8.TabIndex = 7
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.Location = New System.Drawing.Point(168, 48)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(47, 13)
    Me.Label7.TabIndex = 6
    Me.Label7.Text = "Scaduto"
    '
    'Label6
    '
    Me.Label6.BackColor = System.Drawing.Color.FloralWhite
    Me.Label6.Location = New System.Drawing.Point(144, 24)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(16, 13)
    Me.Label6.TabIndex = 5
    '
    'Label5
    '
    Me.Label5.BackColor = System.Drawing.Color.LightGreen
    Me.Label5.Location = New System.Drawing.Point(8, 72)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(16, 13)
    Me.Label5.TabIndex = 4
    '
    'Label4
    '
    Me.Label4.BackColor = System.Drawing.Color.Gold
    Me.Label4.Location = New System.Drawing.Point(8, 48)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(16, 13)
    Me.Label4.TabIndex = 3
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(168, 24)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(74, 13)
    Me.Label3.TabIndex = 2
    Me.Label3.Text = "Oltre 10 Giorni"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(32, 72)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(84, 13)
    Me.Label2.TabIndex = 1
    Me.Label2.Text = "Da 6 a 10 Giorni"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(32, 48)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(78, 13)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Da 1 a 5 Giorni"
    '
    'FMENU
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1016, 666)
    Me.Controls.Add(Me.GroupBox3)
    Me.Controls.Add(Me.Button11)
    Me.Controls.Add(Me.ListView1)
    Me.Controls.Add(Me.ButFINE)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.MenuStrip1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MainMenuStrip = Me.MenuStrip1
    Me.Name = "FMENU"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Text = "Gestione Scadenziario"
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox2.ResumeLayout(False)
    Me.MenuStrip1.ResumeLayout(False)
    Me.MenuStrip1.PerformLayout()
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents Button2 As System.Windows.Forms.Button
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents Button7 As System.Windows.Forms.Button
  Friend WithEvents Button8 As System.Windows.Forms.Button
  Friend WithEvents ButFINE As System.Windows.Forms.Button
  Public WithEvents ListView1 As System.Windows.Forms.ListView
  Friend WithEvents Button11 As System.Windows.Forms.Button
  Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
  Friend WithEvents TabelleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents GestioneTabellaUtentiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents TabellaScadenzeCantieriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents TabellaScadenzeGeneraliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents ButStampa As System.Windows.Forms.Button
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
