<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FStampa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FStampa))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.VKeyDocumento = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ChSIARCHIVIA = New System.Windows.Forms.CheckBox
        Me.VDESALLEGATO = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.VnumeroCopie = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboPRT = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ChAPRI = New System.Windows.Forms.CheckBox
        Me.Command4 = New System.Windows.Forms.Button
        Me.Destinazione = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me._lblLabels_26 = New System.Windows.Forms.Label
        Me.exportTypesList = New System.Windows.Forms.ComboBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.BFINE = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.Banteprima = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.Bstampa = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.Besporta = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.Bmail = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.VnumeroCopie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox3)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ToolStrip1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.StatusStrip1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(531, 392)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(531, 417)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.VKeyDocumento)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.ChSIARCHIVIA)
        Me.GroupBox3.Controls.Add(Me.VDESALLEGATO)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 223)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(503, 85)
        Me.GroupBox3.TabIndex = 311
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ARCHIVIA"
        '
        'VKeyDocumento
        '
        Me.VKeyDocumento.Location = New System.Drawing.Point(247, 16)
        Me.VKeyDocumento.Name = "VKeyDocumento"
        Me.VKeyDocumento.Size = New System.Drawing.Size(250, 20)
        Me.VKeyDocumento.TabIndex = 32
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FloralWhite
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(184, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(57, 21)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = " Nome"
        '
        'ChSIARCHIVIA
        '
        Me.ChSIARCHIVIA.AutoSize = True
        Me.ChSIARCHIVIA.Location = New System.Drawing.Point(8, 19)
        Me.ChSIARCHIVIA.Name = "ChSIARCHIVIA"
        Me.ChSIARCHIVIA.Size = New System.Drawing.Size(161, 17)
        Me.ChSIARCHIVIA.TabIndex = 30
        Me.ChSIARCHIVIA.Text = "ARCHIVIA IL DOCUMENTO"
        Me.ChSIARCHIVIA.UseVisualStyleBackColor = True
        '
        'VDESALLEGATO
        '
        Me.VDESALLEGATO.Location = New System.Drawing.Point(97, 49)
        Me.VDESALLEGATO.Name = "VDESALLEGATO"
        Me.VDESALLEGATO.Size = New System.Drawing.Size(400, 20)
        Me.VDESALLEGATO.TabIndex = 29
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FloralWhite
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(83, 21)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = " Descrizione"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.VnumeroCopie)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.ComboPRT)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(504, 91)
        Me.GroupBox2.TabIndex = 310
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "STAMPA"
        '
        'VnumeroCopie
        '
        Me.VnumeroCopie.Location = New System.Drawing.Point(182, 57)
        Me.VnumeroCopie.Name = "VnumeroCopie"
        Me.VnumeroCopie.Size = New System.Drawing.Size(48, 20)
        Me.VnumeroCopie.TabIndex = 309
        Me.VnumeroCopie.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FloralWhite
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(120, 21)
        Me.Label2.TabIndex = 308
        Me.Label2.Text = " Numero Copie"
        '
        'ComboPRT
        '
        Me.ComboPRT.BackColor = System.Drawing.SystemColors.Window
        Me.ComboPRT.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboPRT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboPRT.Location = New System.Drawing.Point(182, 25)
        Me.ComboPRT.Name = "ComboPRT"
        Me.ComboPRT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboPRT.Size = New System.Drawing.Size(273, 21)
        Me.ComboPRT.TabIndex = 305
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FloralWhite
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(8, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(120, 21)
        Me.Label22.TabIndex = 306
        Me.Label22.Text = " Nome Stampante"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChAPRI)
        Me.GroupBox1.Controls.Add(Me.Command4)
        Me.GroupBox1.Controls.Add(Me.Destinazione)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me._lblLabels_26)
        Me.GroupBox1.Controls.Add(Me.exportTypesList)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 100)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(504, 112)
        Me.GroupBox1.TabIndex = 307
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ESPORTA"
        '
        'ChAPRI
        '
        Me.ChAPRI.AutoSize = True
        Me.ChAPRI.Location = New System.Drawing.Point(8, 88)
        Me.ChAPRI.Name = "ChAPRI"
        Me.ChAPRI.Size = New System.Drawing.Size(180, 17)
        Me.ChAPRI.TabIndex = 29
        Me.ChAPRI.Text = "APRI DOPO L'ESPORTAZIONE"
        Me.ChAPRI.UseVisualStyleBackColor = True
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(472, 56)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(25, 21)
        Me.Command4.TabIndex = 28
        Me.Command4.Text = "..."
        Me.Command4.UseVisualStyleBackColor = False
        '
        'Destinazione
        '
        Me.Destinazione.Location = New System.Drawing.Point(184, 56)
        Me.Destinazione.Name = "Destinazione"
        Me.Destinazione.Size = New System.Drawing.Size(288, 20)
        Me.Destinazione.TabIndex = 27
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
        Me.Label1.Size = New System.Drawing.Size(168, 21)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = " Destinazione"
        '
        '_lblLabels_26
        '
        Me._lblLabels_26.BackColor = System.Drawing.Color.FloralWhite
        Me._lblLabels_26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblLabels_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLabels_26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLabels_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_26.Location = New System.Drawing.Point(8, 24)
        Me._lblLabels_26.Name = "_lblLabels_26"
        Me._lblLabels_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLabels_26.Size = New System.Drawing.Size(168, 21)
        Me._lblLabels_26.TabIndex = 25
        Me._lblLabels_26.Text = " Formato di Esportazione"
        '
        'exportTypesList
        '
        Me.exportTypesList.FormattingEnabled = True
        Me.exportTypesList.Location = New System.Drawing.Point(184, 24)
        Me.exportTypesList.Name = "exportTypesList"
        Me.exportTypesList.Size = New System.Drawing.Size(192, 21)
        Me.exportTypesList.TabIndex = 4
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(36, 36)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BFINE, Me.ToolStripSeparator13, Me.Banteprima, Me.ToolStripSeparator12, Me.Bstampa, Me.ToolStripSeparator14, Me.Besporta, Me.ToolStripSeparator15, Me.Bmail, Me.ToolStripSeparator11})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 315)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(531, 43)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BFINE
        '
        Me.BFINE.Image = My.Resources.Resources.FINE
        Me.BFINE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BFINE.Name = "BFINE"
        Me.BFINE.Size = New System.Drawing.Size(67, 40)
        Me.BFINE.Text = "Fine"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 43)
        '
        'Banteprima
        '
        Me.Banteprima.Image = My.Resources.Resources.Anteprima
        Me.Banteprima.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Banteprima.Name = "Banteprima"
        Me.Banteprima.Size = New System.Drawing.Size(96, 40)
        Me.Banteprima.Text = "Anteprima"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 43)
        '
        'Bstampa
        '
        Me.Bstampa.Image = My.Resources.Resources.stampa
        Me.Bstampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Bstampa.Name = "Bstampa"
        Me.Bstampa.Size = New System.Drawing.Size(83, 40)
        Me.Bstampa.Text = "Stampa"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 43)
        '
        'Besporta
        '
        Me.Besporta.Image = My.Resources.Resources.esportafile
        Me.Besporta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Besporta.Name = "Besporta"
        Me.Besporta.Size = New System.Drawing.Size(84, 40)
        Me.Besporta.Text = "Esporta"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 43)
        '
        'Bmail
        '
        Me.Bmail.Image = My.Resources.Resources.mailsingola
        Me.Bmail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Bmail.Name = "Bmail"
        Me.Bmail.Size = New System.Drawing.Size(92, 40)
        Me.Bmail.Text = "Invia Mail"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 43)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 358)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(531, 34)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 43)
        '
        'FolderBrowserDialog
        '
        Me.FolderBrowserDialog.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'FStampa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 417)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FStampa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa"
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.VnumeroCopie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BFINE As System.Windows.Forms.ToolStripButton
    Friend WithEvents Banteprima As System.Windows.Forms.ToolStripButton
    Friend WithEvents Bstampa As System.Windows.Forms.ToolStripButton
    Public WithEvents ComboPRT As System.Windows.Forms.ComboBox
    Public WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Command4 As System.Windows.Forms.Button
    Friend WithEvents Destinazione As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_26 As System.Windows.Forms.Label
    Friend WithEvents exportTypesList As System.Windows.Forms.ComboBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents VnumeroCopie As System.Windows.Forms.NumericUpDown
    Friend WithEvents Besporta As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ChAPRI As System.Windows.Forms.CheckBox
    Friend WithEvents Bmail As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ChSIARCHIVIA As System.Windows.Forms.CheckBox
    Friend WithEvents VDESALLEGATO As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents VKeyDocumento As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
End Class
