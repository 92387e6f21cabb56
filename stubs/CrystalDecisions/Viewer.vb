' Stand-in for the Crystal Reports viewer control (namespace CrystalDecisions.Windows.Forms):
' shows the report's lines (name, formulas, data rows) as read-only text.
Namespace Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.TextBox

        Private Sorgente As Object

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            WordWrap = False
            TabStop = False
            ScrollBars = System.Windows.Forms.ScrollBars.Both
            Font = New Font(FontFamily.GenericMonospace, 10)
        End Sub

        Public Property ReportSource As Object
            Get
                Return Sorgente
            End Get
            Set(ByVal Value As Object)
                Sorgente = Value
                Text = String.Join(vbCrLf, CType(Value, CrystalReports.Engine.ReportDocument).Contenuto())
            End Set
        End Property

    End Class

End Namespace
