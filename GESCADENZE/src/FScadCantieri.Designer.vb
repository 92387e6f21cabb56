<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FScadCantieri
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
    Me.TabControl1 = New System.Windows.Forms.TabControl()
    Me.TabPage1 = New System.Windows.Forms.TabPage()
    Me.VmacroGruppo = New System.Windows.Forms.TextBox()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.VdataChiusura = New System.Windows.Forms.TextBox()
    Me.VggAnticipo = New System.Windows.Forms.NumericUpDown()
    Me.Label32 = New System.Windows.Forms.Label()
    Me.VdataChiusura2 = New System.Windows.Forms.DateTimePicker()
    Me.Label31 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Vdescrizione = New System.Windows.Forms.TextBox()
    Me.VTipoScadenza = New System.Windows.Forms.ComboBox()
    Me.VdataScadenza = New System.Windows.Forms.DateTimePicker()
    Me.ButCerca = New System.Windows.Forms.Button()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.VannoCommessa = New System.Windows.Forms.TextBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Vcommessa = New System.Windows.Forms.TextBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Vcantiere = New System.Windows.Forms.TextBox()
    Me.Label17 = New System.Windows.Forms.Label()
    Me.Vcliente = New System.Windows.Forms.TextBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.VNrScadenza = New System.Windows.Forms.TextBox()
    Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
    Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
    Me.BFINE = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
    Me.Bcerca = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
    Me.BREGISTRA = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
    Me.BNUOVO = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
    Me.BCANCELLA = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
    Me.Bstampa = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
    Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
    Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
    Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
    Me.TabControl1.SuspendLayout()
    Me.TabPage1.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    CType(Me.VggAnticipo, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox2.SuspendLayout()
    Me.ToolStripContainer1.ContentPanel.SuspendLayout()
    Me.ToolStripContainer1.SuspendLayout()
    Me.ToolStrip1.SuspendLayout()
    Me.SuspendLayout()
    '
    'TabControl1
    '
    Me.TabControl1.Controls.Add(Me.TabPage1)
    Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControl1.Location = New System.Drawing.Point(0, 0)
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedIndex = 0
    Me.TabControl1.Size = New System.Drawing.Size(877, 528)
    Me.TabControl1.TabIndex = 313
    '
    'TabPage1
    '
    Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
    Me.TabPage1.Controls.Add(Me.VmacroGruppo)
    Me.TabPage1.Controls.Add(Me.GroupBox1)
    Me.TabPage1.Controls.Add(Me.VTipoScadenza)
    Me.TabPage1.Controls.Add(Me.VdataScadenza)
    Me.TabPage1.Controls.Add(Me.ButCerca)
    Me.TabPage1.Controls.Add(Me.Label16)
    Me.TabPage1.Controls.Add(Me.GroupBox2)
    Me.TabPage1.Controls.Add(Me.Label1)
    Me.TabPage1.Controls.Add(Me.Label3)
    Me.TabPage1.Controls.Add(Me.VNrScadenza)
    Me.TabPage1.Location = New System.Drawing.Point(4, 22)
    Me.TabPage1.Name = "TabPage1"
    Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage1.Size = New System.Drawing.Size(869, 502)
    Me.TabPage1.TabIndex = 0
    Me.TabPage1.Text = "Immissione"
    '
    'VmacroGruppo
    '
    Me.VmacroGruppo.Location = New System.Drawing.Point(712, 8)
    Me.VmacroGruppo.MaxLength = 8
    Me.VmacroGruppo.Name = "VmacroGruppo"
    Me.VmacroGruppo.Size = New System.Drawing.Size(128, 20)
    Me.VmacroGruppo.TabIndex = 136
    Me.VmacroGruppo.Text = "CANTIERI"
    Me.VmacroGruppo.Visible = False
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.VdataChiusura)
    Me.GroupBox1.Controls.Add(Me.VggAnticipo)
    Me.GroupBox1.Controls.Add(Me.Label32)
    Me.GroupBox1.Controls.Add(Me.VdataChiusura2)
    Me.GroupBox1.Controls.Add(Me.Label31)
    Me.GroupBox1.Controls.Add(Me.Label6)
    Me.GroupBox1.Controls.Add(Me.Vdescrizione)
    Me.GroupBox1.Location = New System.Drawing.Point(8, 232)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(848, 224)
    Me.GroupBox1.TabIndex = 133
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Dati Scadenza"
    '
    'VdataChiusura
    '
    Me.VdataChiusura.Location = New System.Drawing.Point(368, 192)
    Me.VdataChiusura.MaxLength = 10
    Me.VdataChiusura.Name = "VdataChiusura"
    Me.VdataChiusura.Size = New System.Drawing.Size(64, 20)
    Me.VdataChiusura.TabIndex = 137
    Me.VdataChiusura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'VggAnticipo
    '
    Me.VggAnticipo.Location = New System.Drawing.Point(176, 192)
    Me.VggAnticipo.Name = "VggAnticipo"
    Me.VggAnticipo.Size = New System.Drawing.Size(48, 20)
    Me.VggAnticipo.TabIndex = 135
    '
    'Label32
    '
    Me.Label32.BackColor = System.Drawing.Color.FloralWhite
    Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label32.Location = New System.Drawing.Point(8, 192)
    Me.Label32.Name = "Label32"
    Me.Label32.Size = New System.Drawing.Size(152, 20)
    Me.Label32.TabIndex = 134
    Me.Label32.Text = " Nr. Giorni Anticipo-Avviso"
    '
    'VdataChiusura2
    '
    Me.VdataChiusura2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.VdataChiusura2.Location = New System.Drawing.Point(432, 192)
    Me.VdataChiusura2.Name = "VdataChiusura2"
    Me.VdataChiusura2.Size = New System.Drawing.Size(24, 20)
    Me.VdataChiusura2.TabIndex = 135
    '
    'Label31
    '
    Me.Label31.BackColor = System.Drawing.Color.FloralWhite
    Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label31.Location = New System.Drawing.Point(8, 24)
    Me.Label31.Name = "Label31"
    Me.Label31.Size = New System.Drawing.Size(120, 20)
    Me.Label31.TabIndex = 132
    Me.Label31.Text = " Descrizione Scadenza"
    '
    'Label6
    '
    Me.Label6.BackColor = System.Drawing.Color.FloralWhite
    Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label6.Location = New System.Drawing.Point(248, 192)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(104, 20)
    Me.Label6.TabIndex = 134
    Me.Label6.Text = " Data di Chiusura"
    '
    'Vdescrizione
    '
    Me.Vdescrizione.Location = New System.Drawing.Point(8, 56)
    Me.Vdescrizione.MaxLength = 0
    Me.Vdescrizione.Multiline = True
    Me.Vdescrizione.Name = "Vdescrizione"
    Me.Vdescrizione.Size = New System.Drawing.Size(824, 128)
    Me.Vdescrizione.TabIndex = 13
    '
    'VTipoScadenza
    '
    Me.VTipoScadenza.FormattingEnabled = True
    Me.VTipoScadenza.Location = New System.Drawing.Point(104, 40)
    Me.VTipoScadenza.Name = "VTipoScadenza"
    Me.VTipoScadenza.Size = New System.Drawing.Size(464, 21)
    Me.VTipoScadenza.TabIndex = 128
    '
    'VdataScadenza
    '
    Me.VdataScadenza.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.VdataScadenza.Location = New System.Drawing.Point(320, 8)
    Me.VdataScadenza.Name = "VdataScadenza"
    Me.VdataScadenza.Size = New System.Drawing.Size(88, 20)
    Me.VdataScadenza.TabIndex = 127
    '
    'ButCerca
    '
    Me.ButCerca.Location = New System.Drawing.Point(168, 8)
    Me.ButCerca.Name = "ButCerca"
    Me.ButCerca.Size = New System.Drawing.Size(24, 20)
    Me.ButCerca.TabIndex = 1
    Me.ButCerca.Text = "..."
    Me.ButCerca.UseVisualStyleBackColor = True
    '
    'Label16
    '
    Me.Label16.BackColor = System.Drawing.Color.FloralWhite
    Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label16.Location = New System.Drawing.Point(8, 40)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(88, 20)
    Me.Label16.TabIndex = 123
    Me.Label16.Text = "Tipo Scadenza"
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.Label5)
    Me.GroupBox2.Controls.Add(Me.VannoCommessa)
    Me.GroupBox2.Controls.Add(Me.Label4)
    Me.GroupBox2.Controls.Add(Me.Vcommessa)
    Me.GroupBox2.Controls.Add(Me.Label2)
    Me.GroupBox2.Controls.Add(Me.Vcantiere)
    Me.GroupBox2.Controls.Add(Me.Label17)
    Me.GroupBox2.Controls.Add(Me.Vcliente)
    Me.GroupBox2.Location = New System.Drawing.Point(8, 80)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(848, 136)
    Me.GroupBox2.TabIndex = 118
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Dati Identificativi del Cantiere"
    '
    'Label5
    '
    Me.Label5.BackColor = System.Drawing.Color.FloralWhite
    Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label5.Location = New System.Drawing.Point(232, 104)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(48, 20)
    Me.Label5.TabIndex = 131
    Me.Label5.Text = " Anno"
    '
    'VannoCommessa
    '
    Me.VannoCommessa.Location = New System.Drawing.Point(288, 104)
    Me.VannoCommessa.MaxLength = 30
    Me.VannoCommessa.Name = "VannoCommessa"
    Me.VannoCommessa.Size = New System.Drawing.Size(40, 20)
    Me.VannoCommessa.TabIndex = 130
    '
    'Label4
    '
    Me.Label4.BackColor = System.Drawing.Color.FloralWhite
    Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label4.Location = New System.Drawing.Point(8, 104)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(120, 20)
    Me.Label4.TabIndex = 129
    Me.Label4.Text = " Numero di Commessa"
    '
    'Vcommessa
    '
    Me.Vcommessa.Location = New System.Drawing.Point(144, 104)
    Me.Vcommessa.MaxLength = 30
    Me.Vcommessa.Name = "Vcommessa"
    Me.Vcommessa.Size = New System.Drawing.Size(72, 20)
    Me.Vcommessa.TabIndex = 128
    '
    'Label2
    '
    Me.Label2.BackColor = System.Drawing.Color.FloralWhite
    Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label2.Location = New System.Drawing.Point(8, 64)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(120, 20)
    Me.Label2.TabIndex = 127
    Me.Label2.Text = " Nome Cantiere"
    '
    'Vcantiere
    '
    Me.Vcantiere.Location = New System.Drawing.Point(144, 64)
    Me.Vcantiere.MaxLength = 30
    Me.Vcantiere.Name = "Vcantiere"
    Me.Vcantiere.Size = New System.Drawing.Size(688, 20)
    Me.Vcantiere.TabIndex = 126
    '
    'Label17
    '
    Me.Label17.BackColor = System.Drawing.Color.FloralWhite
    Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label17.Location = New System.Drawing.Point(8, 24)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(120, 20)
    Me.Label17.TabIndex = 125
    Me.Label17.Text = " Nome Committente"
    '
    'Vcliente
    '
    Me.Vcliente.Location = New System.Drawing.Point(144, 24)
    Me.Vcliente.MaxLength = 30
    Me.Vcliente.Name = "Vcliente"
    Me.Vcliente.Size = New System.Drawing.Size(688, 20)
    Me.Vcliente.TabIndex = 4
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.FloralWhite
    Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label1.Location = New System.Drawing.Point(208, 8)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(104, 20)
    Me.Label1.TabIndex = 116
    Me.Label1.Text = " Data di Scadenza"
    '
    'Label3
    '
    Me.Label3.BackColor = System.Drawing.Color.LightSteelBlue
    Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label3.Location = New System.Drawing.Point(8, 8)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(88, 20)
    Me.Label3.TabIndex = 114
    Me.Label3.Text = " Nr. Scadenza"
    '
    'VNrScadenza
    '
    Me.VNrScadenza.Location = New System.Drawing.Point(104, 8)
    Me.VNrScadenza.MaxLength = 8
    Me.VNrScadenza.Name = "VNrScadenza"
    Me.VNrScadenza.Size = New System.Drawing.Size(64, 20)
    Me.VNrScadenza.TabIndex = 0
    Me.VNrScadenza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'ToolStripContainer1
    '
    '
    'ToolStripContainer1.ContentPanel
    '
    Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ToolStrip1)
    Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.TabControl1)
    Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.StatusStrip1)
    Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(877, 562)
    Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
    Me.ToolStripContainer1.Name = "ToolStripContainer1"
    Me.ToolStripContainer1.Size = New System.Drawing.Size(877, 587)
    Me.ToolStripContainer1.TabIndex = 314
    Me.ToolStripContainer1.Text = "ToolStripContainer1"
    '
    'ToolStrip1
    '
    Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(36, 36)
    Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BFINE, Me.ToolStripSeparator5, Me.Bcerca, Me.ToolStripSeparator1, Me.BREGISTRA, Me.ToolStripSeparator2, Me.BNUOVO, Me.ToolStripSeparator3, Me.BCANCELLA, Me.ToolStripSeparator4, Me.Bstampa, Me.ToolStripSeparator7, Me.ToolStripSeparator8, Me.ToolStripSeparator6})
    Me.ToolStrip1.Location = New System.Drawing.Point(0, 503)
    Me.ToolStrip1.Name = "ToolStrip1"
    Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
    Me.ToolStrip1.Size = New System.Drawing.Size(877, 25)
    Me.ToolStrip1.TabIndex = 2
    Me.ToolStrip1.Text = "ToolStrip1"
    '
    'BFINE
    '
    Me.BFINE.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.BFINE.Name = "BFINE"
    Me.BFINE.Size = New System.Drawing.Size(33, 22)
    Me.BFINE.Text = "Fine"
    Me.BFINE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'ToolStripSeparator5
    '
    Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
    Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
    '
    'Bcerca
    '
    Me.Bcerca.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.Bcerca.Name = "Bcerca"
    Me.Bcerca.Size = New System.Drawing.Size(41, 22)
    Me.Bcerca.Text = "Cerca"
    Me.Bcerca.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
    '
    'BREGISTRA
    '
    Me.BREGISTRA.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.BREGISTRA.Name = "BREGISTRA"
    Me.BREGISTRA.Size = New System.Drawing.Size(53, 22)
    Me.BREGISTRA.Text = "Registra"
    Me.BREGISTRA.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'ToolStripSeparator2
    '
    Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
    Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
    '
    'BNUOVO
    '
    Me.BNUOVO.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.BNUOVO.Name = "BNUOVO"
    Me.BNUOVO.Size = New System.Drawing.Size(47, 22)
    Me.BNUOVO.Text = "Nuovo"
    Me.BNUOVO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'ToolStripSeparator3
    '
    Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
    Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
    '
    'BCANCELLA
    '
    Me.BCANCELLA.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.BCANCELLA.Name = "BCANCELLA"
    Me.BCANCELLA.Size = New System.Drawing.Size(56, 22)
    Me.BCANCELLA.Text = "Cancella"
    Me.BCANCELLA.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'ToolStripSeparator4
    '
    Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
    Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
    '
    'Bstampa
    '
    Me.Bstampa.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.Bstampa.Name = "Bstampa"
    Me.Bstampa.Size = New System.Drawing.Size(51, 22)
    Me.Bstampa.Text = "Stampa"
    Me.Bstampa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.Bstampa.Visible = False
    '
    'ToolStripSeparator7
    '
    Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
    Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
    '
    'ToolStripSeparator8
    '
    Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
    Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
    '
    'ToolStripSeparator6
    '
    Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
    Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
    '
    'StatusStrip1
    '
    Me.StatusStrip1.AutoSize = False
    Me.StatusStrip1.Location = New System.Drawing.Point(0, 528)
    Me.StatusStrip1.Name = "StatusStrip1"
    Me.StatusStrip1.Size = New System.Drawing.Size(877, 34)
    Me.StatusStrip1.TabIndex = 1
    Me.StatusStrip1.Text = "StatusStrip1"
    '
    'FScadCantieri
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(877, 587)
    Me.Controls.Add(Me.ToolStripContainer1)
    Me.Name = "FScadCantieri"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Scadenziario Cantieri"
    Me.TabControl1.ResumeLayout(False)
    Me.TabPage1.ResumeLayout(False)
    Me.TabPage1.PerformLayout()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    CType(Me.VggAnticipo, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
    Me.ToolStripContainer1.ContentPanel.PerformLayout()
    Me.ToolStripContainer1.ResumeLayout(False)
    Me.ToolStripContainer1.PerformLayout()
    Me.ToolStrip1.ResumeLayout(False)
    Me.ToolStrip1.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
  Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents VNrScadenza As System.Windows.Forms.TextBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents Vdescrizione As System.Windows.Forms.TextBox
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents Vcliente As System.Windows.Forms.TextBox
  Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
  Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
  Friend WithEvents BFINE As System.Windows.Forms.ToolStripButton
  Friend WithEvents Bcerca As System.Windows.Forms.ToolStripButton
  Friend WithEvents BREGISTRA As System.Windows.Forms.ToolStripButton
  Friend WithEvents BNUOVO As System.Windows.Forms.ToolStripButton
  Friend WithEvents BCANCELLA As System.Windows.Forms.ToolStripButton
  Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
  Friend WithEvents ButCerca As System.Windows.Forms.Button
  Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents Bstampa As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents VdataScadenza As System.Windows.Forms.DateTimePicker
  Friend WithEvents VTipoScadenza As System.Windows.Forms.ComboBox
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents Label31 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents VannoCommessa As System.Windows.Forms.TextBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Vcommessa As System.Windows.Forms.TextBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Vcantiere As System.Windows.Forms.TextBox
  Friend WithEvents VggAnticipo As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label32 As System.Windows.Forms.Label
  Friend WithEvents VdataChiusura2 As System.Windows.Forms.DateTimePicker
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents VmacroGruppo As System.Windows.Forms.TextBox
  Friend WithEvents VdataChiusura As System.Windows.Forms.TextBox
End Class
