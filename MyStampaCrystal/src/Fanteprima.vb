Imports CrystalDecisions.CrystalReports.Engine

Public Class Fanteprima

    ''' <summary>
    ''' Shows REPORTFILESTAMPA with the rows of sqlSTAMPA on DBcrx and the formula texts
    ''' xKformulas(1..pNumFormula) set on the formulas named xNformulas. A query with no rows
    ''' shows nothing.
    ''' </summary>
    Private Sub Fanteprima_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim report As New ReportDocument()
        If sqlSTAMPA.Trim <> "" Then
            T.Open(sqlSTAMPA, DBcrx, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If T.EOF Or T.BOF Then
                T.Close()
                Exit Sub
            End If
        End If
        report.Load(REPORTFILESTAMPA)
        If sqlSTAMPA.Trim <> "" Then
            report.SetDataSource(T)
            T.Close()
        End If

        Dim Formule As FormulaFieldDefinitions = report.DataDefinition.FormulaFields
        For indice1 As Integer = 1 To pNumFormula
            For indice2 As Integer = 0 To Formule.Count - 1
                If Formule.Item(indice2).Name = xNformulas(indice1) Then
                    Formule.Item(indice2).Text = xKformulas(indice1)
                End If
            Next
        Next
        CrystalReportViewer1.ReportSource = report

    End Sub

    ''' <summary>
    ''' The previewed report is closed with the window, as print and export close theirs.
    ''' </summary>
    Private Sub Fanteprima_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim report As ReportDocument = TryCast(CrystalReportViewer1.ReportSource, ReportDocument)
        If report IsNot Nothing Then report.Close() : report.Dispose()
    End Sub

End Class
