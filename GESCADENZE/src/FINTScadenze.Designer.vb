<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FINTScadenze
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.VPREVENTIVA = New System.Windows.Forms.CheckBox()
        Me.Vcorrettiva = New System.Windows.Forms.CheckBox()
        Me.Rtutte = New System.Windows.Forms.RadioButton()
        Me.Rchiuse = New System.Windows.Forms.RadioButton()
        Me.Raperte = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VDATAAZIONE2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.VDATAAZIONE = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BFINE = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Bcerca = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BAnteprima = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BStampa = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ComboPrt = New System.Windows.Forms.ToolStripComboBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ListView1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ToolStrip1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.StatusStrip1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(1016, 709)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(1016, 734)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.VPREVENTIVA)
        Me.GroupBox1.Controls.Add(Me.Vcorrettiva)
        Me.GroupBox1.Controls.Add(Me.Rtutte)
        Me.GroupBox1.Controls.Add(Me.Rchiuse)
        Me.GroupBox1.Controls.Add(Me.Raperte)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.VDATAAZIONE2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.VDATAAZIONE)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 528)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(984, 104)
        Me.GroupBox1.TabIndex = 304
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parametri di Ricerca"
        '
        'VPREVENTIVA
        '
        Me.VPREVENTIVA.AutoSize = True
        Me.VPREVENTIVA.Location = New System.Drawing.Point(128, 56)
        Me.VPREVENTIVA.Name = "VPREVENTIVA"
        Me.VPREVENTIVA.Size = New System.Drawing.Size(94, 17)
        Me.VPREVENTIVA.TabIndex = 127
        Me.VPREVENTIVA.Text = "PREVENTIVA"
        Me.VPREVENTIVA.UseVisualStyleBackColor = True
        '
        'Vcorrettiva
        '
        Me.Vcorrettiva.AutoSize = True
        Me.Vcorrettiva.Location = New System.Drawing.Point(16, 56)
        Me.Vcorrettiva.Name = "Vcorrettiva"
        Me.Vcorrettiva.Size = New System.Drawing.Size(95, 17)
        Me.Vcorrettiva.TabIndex = 126
        Me.Vcorrettiva.Text = "CORRETTIVA"
        Me.Vcorrettiva.UseVisualStyleBackColor = True
        '
        'Rtutte
        '
        Me.Rtutte.AutoSize = True
        Me.Rtutte.Checked = True
        Me.Rtutte.Location = New System.Drawing.Point(168, 80)
        Me.Rtutte.Name = "Rtutte"
        Me.Rtutte.Size = New System.Drawing.Size(50, 17)
        Me.Rtutte.TabIndex = 125
        Me.Rtutte.TabStop = True
        Me.Rtutte.Text = "Tutte"
        Me.Rtutte.UseVisualStyleBackColor = True
        '
        'Rchiuse
        '
        Me.Rchiuse.AutoSize = True
        Me.Rchiuse.Location = New System.Drawing.Point(88, 80)
        Me.Rchiuse.Name = "Rchiuse"
        Me.Rchiuse.Size = New System.Drawing.Size(57, 17)
        Me.Rchiuse.TabIndex = 124
        Me.Rchiuse.Text = "Chiuse"
        Me.Rchiuse.UseVisualStyleBackColor = True
        '
        'Raperte
        '
        Me.Raperte.AutoSize = True
        Me.Raperte.Location = New System.Drawing.Point(16, 80)
        Me.Raperte.Name = "Raperte"
        Me.Raperte.Size = New System.Drawing.Size(56, 17)
        Me.Raperte.TabIndex = 123
        Me.Raperte.Text = "Aperte"
        Me.Raperte.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FloralWhite
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(208, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 20)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = " Data Azione A"
        '
        'VDATAAZIONE2
        '
        Me.VDATAAZIONE2.Location = New System.Drawing.Point(312, 24)
        Me.VDATAAZIONE2.MaxLength = 10
        Me.VDATAAZIONE2.Name = "VDATAAZIONE2"
        Me.VDATAAZIONE2.Size = New System.Drawing.Size(72, 20)
        Me.VDATAAZIONE2.TabIndex = 121
        Me.VDATAAZIONE2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FloralWhite
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 20)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = " Data Azione Da"
        '
        'VDATAAZIONE
        '
        Me.VDATAAZIONE.Location = New System.Drawing.Point(112, 24)
        Me.VDATAAZIONE.MaxLength = 10
        Me.VDATAAZIONE.Name = "VDATAAZIONE"
        Me.VDATAAZIONE.Size = New System.Drawing.Size(72, 20)
        Me.VDATAAZIONE.TabIndex = 117
        Me.VDATAAZIONE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(8, 8)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(1000, 512)
        Me.ListView1.TabIndex = 303
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.List
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(36, 36)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BFINE, Me.ToolStripSeparator1, Me.Bcerca, Me.ToolStripSeparator2, Me.BAnteprima, Me.ToolStripSeparator3, Me.BStampa, Me.ToolStripSeparator4, Me.ComboPrt})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 650)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Bcerca
        '
        Me.Bcerca.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Bcerca.Name = "Bcerca"
        Me.Bcerca.Size = New System.Drawing.Size(41, 22)
        Me.Bcerca.Text = "Cerca"
        Me.Bcerca.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'BAnteprima
        '
        Me.BAnteprima.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BAnteprima.Name = "BAnteprima"
        Me.BAnteprima.Size = New System.Drawing.Size(67, 22)
        Me.BAnteprima.Text = "Anteprima"
        Me.BAnteprima.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'BStampa
        '
        Me.BStampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BStampa.Name = "BStampa"
        Me.BStampa.Size = New System.Drawing.Size(51, 22)
        Me.BStampa.Text = "Stampa"
        Me.BStampa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BStampa.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ComboPrt
        '
        Me.ComboPrt.Name = "ComboPrt"
        Me.ComboPrt.Size = New System.Drawing.Size(141, 25)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 675)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 34)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'FINTScadenze
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Name = "FINTScadenze"
        Me.Text = "Interrogazione Azioni Correttive"
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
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
    Friend WithEvents Bcerca As System.Windows.Forms.ToolStripButton
    Friend WithEvents BAnteprima As System.Windows.Forms.ToolStripButton
    Public WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents VDATAAZIONE2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents VDATAAZIONE As System.Windows.Forms.TextBox
    Friend WithEvents Rtutte As System.Windows.Forms.RadioButton
    Friend WithEvents Rchiuse As System.Windows.Forms.RadioButton
    Friend WithEvents Raperte As System.Windows.Forms.RadioButton
    Friend WithEvents VPREVENTIVA As System.Windows.Forms.CheckBox
    Friend WithEvents Vcorrettiva As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ComboPrt As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents BStampa As System.Windows.Forms.ToolStripButton
End Class
