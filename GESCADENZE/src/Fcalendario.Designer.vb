<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fcalendario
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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fcalendario))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.CAL = New ComponentGo.Calendars.ComboCalendar
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.BFINE = New System.Windows.Forms.ToolStripButton
        Me.Bcerca = New System.Windows.Forms.ToolStripButton
        Me.BREGISTRA = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.Vdescrizione = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Vtiposcadenza = New System.Windows.Forms.ToolStripTextBox
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.CAL)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ToolStrip1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.StatusStrip1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(1016, 514)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(1016, 539)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip2)
        '
        'CAL
        '
        Me.CAL.BehaviorsOptions = CType(72, ComponentGo.Calendars.BehaviorOptions)
        Me.CAL.CalendarVersion = CType(1, Byte)
        Me.CAL.CurrentView = ComponentGo.Calendars.CalendarView.DailyView
        Me.CAL.DailyCalendar.CalendarVersion = CType(1, Byte)
        Me.CAL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAL.FirstDateTime = New Date(2007, 2, 19, 0, 0, 0, 0)
        Me.CAL.Location = New System.Drawing.Point(0, 0)
        Me.CAL.MonthlyCalendar.CalendarVersion = CType(1, Byte)
        Me.CAL.MonthlyCalendar.DayLabelFormat = "{0:MMMM} {0:%d}"
        Me.CAL.MonthlyCalendar.FirstDate = New Date(2007, 2, 19, 0, 0, 0, 0)
        Me.CAL.MonthlyCalendar.FreeHourColor = System.Drawing.Color.PowderBlue
        Me.CAL.MonthlyCalendar.TodayMarkerColor = System.Drawing.Color.Fuchsia
        Me.CAL.Name = "CAL"
        Me.CAL.Size = New System.Drawing.Size(1016, 437)
        Me.CAL.TabIndex = 4
        Me.CAL.Views = CType(((ComponentGo.Calendars.CalendarView.DailyView Or ComponentGo.Calendars.CalendarView.WeeklyView) _
                    Or ComponentGo.Calendars.CalendarView.MonthlyView), ComponentGo.Calendars.CalendarView)
        Me.CAL.VisibleButtons = CType(257, ComponentGo.Calendars.VisibleButtons)
        Me.CAL.VisibleDays = 35
        Me.CAL.WeeklyCalendar.CalendarVersion = CType(1, Byte)
        Me.CAL.WeeklyCalendar.DateLabelFormat = "{0:MMMM} {0:%d}"
        Me.CAL.WeeklyCalendar.FirstDate = New Date(2007, 2, 19, 0, 0, 0, 0)
        Me.CAL.WeeklyCalendar.FreeHourColor = System.Drawing.Color.PowderBlue
        Me.CAL.WeeklyCalendar.ShowAnalogClock = True
        Me.CAL.WeeklyCalendar.TodayMarkerColor = System.Drawing.Color.Fuchsia
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(36, 36)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BFINE, Me.ToolStripSeparator2, Me.Bcerca, Me.ToolStripSeparator3, Me.BREGISTRA, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 437)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 43)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BFINE
        '
        Me.BFINE.Image = CType(resources.GetObject("BFINE.Image"), System.Drawing.Image)
        Me.BFINE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BFINE.Name = "BFINE"
        Me.BFINE.Size = New System.Drawing.Size(67, 40)
        Me.BFINE.Text = "Fine"
        Me.BFINE.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'Bcerca
        '
        Me.Bcerca.Image = CType(resources.GetObject("Bcerca.Image"), System.Drawing.Image)
        Me.Bcerca.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Bcerca.Name = "Bcerca"
        Me.Bcerca.Size = New System.Drawing.Size(90, 40)
        Me.Bcerca.Text = "Aggiorna"
        Me.Bcerca.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BREGISTRA
        '
        Me.BREGISTRA.Image = CType(resources.GetObject("BREGISTRA.Image"), System.Drawing.Image)
        Me.BREGISTRA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BREGISTRA.Name = "BREGISTRA"
        Me.BREGISTRA.Size = New System.Drawing.Size(83, 40)
        Me.BREGISTRA.Text = "Stampa"
        Me.BREGISTRA.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 480)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 34)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Vdescrizione, Me.ToolStripSeparator1, Me.Vtiposcadenza})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1016, 25)
        Me.ToolStrip2.Stretch = True
        Me.ToolStrip2.TabIndex = 0
        '
        'Vdescrizione
        '
        Me.Vdescrizione.AutoSize = False
        Me.Vdescrizione.BackColor = System.Drawing.Color.White
        Me.Vdescrizione.Name = "Vdescrizione"
        Me.Vdescrizione.ReadOnly = True
        Me.Vdescrizione.Size = New System.Drawing.Size(550, 22)
        Me.Vdescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Vtiposcadenza
        '
        Me.Vtiposcadenza.AutoSize = False
        Me.Vtiposcadenza.BackColor = System.Drawing.Color.White
        Me.Vtiposcadenza.Name = "Vtiposcadenza"
        Me.Vtiposcadenza.ReadOnly = True
        Me.Vtiposcadenza.Size = New System.Drawing.Size(400, 22)
        Me.Vtiposcadenza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.UseAntiAlias = True
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Calendar printing"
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
        'Fcalendario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 539)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Fcalendario"
        Me.Text = "Calenario Scadenze"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BFINE As System.Windows.Forms.ToolStripButton
    Friend WithEvents Bcerca As System.Windows.Forms.ToolStripButton
    Friend WithEvents BREGISTRA As System.Windows.Forms.ToolStripButton
    Friend WithEvents CAL As ComponentGo.Calendars.ComboCalendar
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Vdescrizione As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Vtiposcadenza As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator

End Class
