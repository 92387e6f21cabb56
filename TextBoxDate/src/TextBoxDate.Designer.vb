<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextBoxDate
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.TEXTBOX = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(72, 0)
        Me.DateTimePicker2.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(20, 20)
        Me.DateTimePicker2.TabIndex = 227
        '
        'TEXTBOX
        '
        Me.TEXTBOX.AcceptsReturn = True
        Me.TEXTBOX.BackColor = System.Drawing.SystemColors.Window
        Me.TEXTBOX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TEXTBOX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TEXTBOX.Location = New System.Drawing.Point(0, 0)
        Me.TEXTBOX.MaxLength = 10
        Me.TEXTBOX.Name = "TEXTBOX"
        Me.TEXTBOX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TEXTBOX.Size = New System.Drawing.Size(72, 20)
        Me.TEXTBOX.TabIndex = 226
        '
        'TextBoxDate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.TEXTBOX)
        Me.Name = "TextBoxDate"
        Me.Size = New System.Drawing.Size(94, 20)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TEXTBOX As System.Windows.Forms.TextBox

End Class
