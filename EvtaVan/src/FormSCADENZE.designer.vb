<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSCADENZE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSCADENZE))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip
        Me.BoXRicerca = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.XdataFine = New System.Windows.Forms.DateTimePicker
        Me.xDataInizio = New System.Windows.Forms.DateTimePicker
        Me.VDTADOC2 = New System.Windows.Forms.TextBox
        Me.VDTADOC1 = New System.Windows.Forms.TextBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.BapriChiudi = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Btrasparente = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.BotCerca = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.VTIPOAPPLICAZIONE = New System.Windows.Forms.Label
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.BotGestione = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripContainer1.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.BoXRicerca.SuspendLayout()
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
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.BoXRicerca)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ListView1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(840, 397)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(840, 444)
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
        Me.StatusStrip2.Size = New System.Drawing.Size(840, 22)
        Me.StatusStrip2.TabIndex = 2
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'BoXRicerca
        '
        Me.BoXRicerca.BackColor = System.Drawing.SystemColors.Control
        Me.BoXRicerca.Controls.Add(Me.Button3)
        Me.BoXRicerca.Controls.Add(Me.Label9)
        Me.BoXRicerca.Controls.Add(Me.Label3)
        Me.BoXRicerca.Controls.Add(Me.Label4)
        Me.BoXRicerca.Controls.Add(Me.Label10)
        Me.BoXRicerca.Controls.Add(Me.XdataFine)
        Me.BoXRicerca.Controls.Add(Me.xDataInizio)
        Me.BoXRicerca.Controls.Add(Me.VDTADOC2)
        Me.BoXRicerca.Controls.Add(Me.VDTADOC1)
        Me.BoXRicerca.Location = New System.Drawing.Point(0, 0)
        Me.BoXRicerca.Name = "BoXRicerca"
        Me.BoXRicerca.Size = New System.Drawing.Size(840, 256)
        Me.BoXRicerca.TabIndex = 349
        Me.BoXRicerca.TabStop = False
        Me.BoXRicerca.Text = "Opzioni di Ricerca"
        Me.BoXRicerca.Visible = False
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.ricerca
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(8, 96)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(96, 56)
        Me.Button3.TabIndex = 401
        Me.Button3.Text = "Cerca"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.MistyRose
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(129, 21)
        Me.Label9.TabIndex = 397
        Me.Label9.Text = " Limite Inferiore"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FloralWhite
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(129, 21)
        Me.Label3.TabIndex = 391
        Me.Label3.Text = " Data Scadenza"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FloralWhite
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(408, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(129, 21)
        Me.Label4.TabIndex = 392
        Me.Label4.Text = " Data Scadenza"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.MistyRose
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(408, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(129, 21)
        Me.Label10.TabIndex = 398
        Me.Label10.Text = " Limite Superiore"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'XdataFine
        '
        Me.XdataFine.CustomFormat = "dd/MM/yyyy"
        Me.XdataFine.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.XdataFine.Location = New System.Drawing.Point(624, 55)
        Me.XdataFine.Name = "XdataFine"
        Me.XdataFine.Size = New System.Drawing.Size(20, 20)
        Me.XdataFine.TabIndex = 387
        '
        'xDataInizio
        '
        Me.xDataInizio.CustomFormat = "dd/MM/yyyy"
        Me.xDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.xDataInizio.Location = New System.Drawing.Point(224, 55)
        Me.xDataInizio.Name = "xDataInizio"
        Me.xDataInizio.Size = New System.Drawing.Size(20, 20)
        Me.xDataInizio.TabIndex = 386
        '
        'VDTADOC2
        '
        Me.VDTADOC2.AcceptsReturn = True
        Me.VDTADOC2.BackColor = System.Drawing.SystemColors.Window
        Me.VDTADOC2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDTADOC2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDTADOC2.Location = New System.Drawing.Point(544, 55)
        Me.VDTADOC2.MaxLength = 10
        Me.VDTADOC2.Name = "VDTADOC2"
        Me.VDTADOC2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDTADOC2.Size = New System.Drawing.Size(81, 20)
        Me.VDTADOC2.TabIndex = 349
        '
        'VDTADOC1
        '
        Me.VDTADOC1.AcceptsReturn = True
        Me.VDTADOC1.BackColor = System.Drawing.SystemColors.Window
        Me.VDTADOC1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VDTADOC1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VDTADOC1.Location = New System.Drawing.Point(144, 55)
        Me.VDTADOC1.MaxLength = 10
        Me.VDTADOC1.Name = "VDTADOC1"
        Me.VDTADOC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VDTADOC1.Size = New System.Drawing.Size(81, 20)
        Me.VDTADOC1.TabIndex = 348
        '
        'ListView1
        '
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(840, 397)
        Me.ListView1.TabIndex = 350
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.List
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BapriChiudi, Me.ToolStripSeparator1, Me.Btrasparente, Me.ToolStripSeparator3, Me.BotCerca, Me.ToolStripSeparator2, Me.BotGestione, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(159, 25)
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
        'BotGestione
        '
        Me.BotGestione.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BotGestione.Image = CType(resources.GetObject("BotGestione.Image"), System.Drawing.Image)
        Me.BotGestione.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BotGestione.Name = "BotGestione"
        Me.BotGestione.Size = New System.Drawing.Size(23, 22)
        Me.BotGestione.Text = "ToolStripButton1"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'FormSCADENZE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 444)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.VTIPOAPPLICAZIONE)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSCADENZE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SCADENZE"
        Me.ToolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.BoXRicerca.ResumeLayout(False)
        Me.BoXRicerca.PerformLayout()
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
    Friend WithEvents BoXRicerca As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents XdataFine As System.Windows.Forms.DateTimePicker
    Friend WithEvents xDataInizio As System.Windows.Forms.DateTimePicker
    Public WithEvents VDTADOC2 As System.Windows.Forms.TextBox
    Public WithEvents VDTADOC1 As System.Windows.Forms.TextBox
    Public WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents BotGestione As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator

End Class
