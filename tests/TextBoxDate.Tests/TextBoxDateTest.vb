Imports Xunit

Public Class TextBoxDateTest

    ' A date typed into the "##/##/####" mask is normalised when the box is left.
    <Theory>
    <InlineData("15032024", "15/03/2024")>
    <InlineData("150324", "15/03/2024")>
    <InlineData("", "00.00.00")>
    <InlineData("0", "00.00.00")>
    Public Sub LeavingTheBoxNormalisesTheDate(typed As String, expected As String)
        Using f As New Form, box As New TextBoxDate.TextBoxDate, other As New TextBox
            box.Mask = "##/##/####"
            f.Controls.AddRange({box, other})
            f.Show()
            Dim inner = box.Controls.OfType(Of TextBox).First()
            inner.Focus()
            inner.Text = typed
            other.Focus()
            Application.DoEvents()
            Assert.Equal(expected, box.Text)
        End Using
    End Sub

End Class
