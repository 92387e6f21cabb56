' Clears VdesMArca or VdesStagione when Vmarca or Vstagione loses focus while empty or holding
' only whitespace, so no description remains beside an empty entry.
Partial Public Class FormVenditeDeposito
    Inherits System.Windows.Forms.Form

    Private Sub Vmarca_Leave(sender As Object, e As EventArgs) Handles Vmarca.Leave
        If Vmarca.Text.Trim = "" Then VdesMArca.Text = ""
    End Sub
    Private Sub Vstagione_Leave(sender As Object, e As EventArgs) Handles Vstagione.Leave
        If Vstagione.Text.Trim = "" Then VdesStagione.Text = ""
    End Sub
End Class
