<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FControlPanel
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FControlPanel))
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.BCLOSE = New System.Windows.Forms.Button
        Me.Bminus = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.TimerSpostaBottoni = New System.Windows.Forms.Timer(Me.components)
        Me.Button11 = New System.Windows.Forms.Button
        Me.Version = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtUpdate = New System.Windows.Forms.Button
        Me.ButtTabelle = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(104, 142)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 72)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Venduto per Categoria"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(16, 376)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(85, 72)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Analisi Venduto"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(13, 298)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 72)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Analisi Venduto"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button5.Location = New System.Drawing.Point(16, 64)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(85, 72)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "Venduto Mese"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button5.UseVisualStyleBackColor = True
        '
        'BCLOSE
        '
        Me.BCLOSE.Location = New System.Drawing.Point(152, 8)
        Me.BCLOSE.Name = "BCLOSE"
        Me.BCLOSE.Size = New System.Drawing.Size(30, 17)
        Me.BCLOSE.TabIndex = 10
        Me.BCLOSE.UseVisualStyleBackColor = True
        '
        'Bminus
        '
        Me.Bminus.Location = New System.Drawing.Point(120, 8)
        Me.Bminus.Name = "Bminus"
        Me.Bminus.Size = New System.Drawing.Size(30, 17)
        Me.Bminus.TabIndex = 11
        Me.Bminus.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button6.Location = New System.Drawing.Point(104, 298)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(85, 72)
        Me.Button6.TabIndex = 12
        Me.Button6.Text = "Calendario Scadenze"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button7.Location = New System.Drawing.Point(88, 376)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(85, 72)
        Me.Button7.TabIndex = 13
        Me.Button7.Text = "Venduto da Incassare"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button8.Location = New System.Drawing.Point(52, 376)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(85, 72)
        Me.Button8.TabIndex = 14
        Me.Button8.Text = "Acquistato da Pagare"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button9.Location = New System.Drawing.Point(104, 220)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(85, 72)
        Me.Button9.TabIndex = 15
        Me.Button9.Text = "Ordini Fornitori"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button10.Location = New System.Drawing.Point(104, 64)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(85, 72)
        Me.Button10.TabIndex = 16
        Me.Button10.Text = "Venduto Settimana"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button10.UseVisualStyleBackColor = True
        '
        'TimerSpostaBottoni
        '
        Me.TimerSpostaBottoni.Enabled = True
        Me.TimerSpostaBottoni.Interval = 200
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button11.Location = New System.Drawing.Point(16, 142)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(85, 72)
        Me.Button11.TabIndex = 17
        Me.Button11.Text = "Venduto Fascia Oraria"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Location = New System.Drawing.Point(62, 12)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(17, 13)
        Me.Version.TabIndex = 18
        Me.Version.Text = "V."
        '
        'ButtUpdate
        '
        Me.ButtUpdate.Image = My.Resources.Resources.download16
        Me.ButtUpdate.Location = New System.Drawing.Point(107, 445)
        Me.ButtUpdate.Name = "ButtUpdate"
        Me.ButtUpdate.Size = New System.Drawing.Size(30, 24)
        Me.ButtUpdate.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.ButtUpdate, "Scarica Aggiornamenti Programma")
        Me.ButtUpdate.UseVisualStyleBackColor = True
        '
        'ButtTabelle
        '
        Me.ButtTabelle.Image = My.Resources.Resources.configure
        Me.ButtTabelle.Location = New System.Drawing.Point(143, 445)
        Me.ButtTabelle.Name = "ButtTabelle"
        Me.ButtTabelle.Size = New System.Drawing.Size(30, 24)
        Me.ButtTabelle.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.ButtTabelle, "Gestione Tabella Tipo Movimento")
        Me.ButtTabelle.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button3.Image = My.Resources.Resources.folder_home
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(16, 220)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(85, 72)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Venduto per Deposito"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = True
        '
        'FControlPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(202, 483)
        Me.Controls.Add(Me.ButtUpdate)
        Me.Controls.Add(Me.ButtTabelle)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Bminus)
        Me.Controls.Add(Me.BCLOSE)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FControlPanel"
        Me.Padding = New System.Windows.Forms.Padding(0, 509, 0, 0)
        Me.Text = "GeControlPanel"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents BCLOSE As System.Windows.Forms.Button
    Friend WithEvents Bminus As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents TimerSpostaBottoni As System.Windows.Forms.Timer
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents ButtTabelle As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ButtUpdate As System.Windows.Forms.Button

End Class
