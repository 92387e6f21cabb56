Imports System.Reflection
Imports Xunit

Public Class TextBoxDateTest

    ' A date typed into the "##/##/####" mask is normalised when the box is left.
    <Theory>
    <InlineData("15032024", "15/03/2024")>
    <InlineData("150324", "15/03/2024")>
    <InlineData("", "00.00.00")>
    Public Sub LeavingTheBoxNormalisesTheDate(typed As String, expected As String)
        Dim box = Leave(typed)
        Assert.Equal(expected, box.Text)
        box.FindForm().Dispose()
    End Sub

    ' An impossible date warns and leaves the empty mask in a red box.
    <Fact>
    Public Sub AnImpossibleDateWarnsAndEmptiesTheBox()
        Dim warnings As New List(Of String)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                       warnings.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                       f.Close()
                                   Next
                               End Sub
            t.Start()
            Dim box = Leave("32132024")
            Assert.Equal("__/__/____", box.Text)
            Dim inner = box.Controls.OfType(Of TextBox).First()
            Assert.Equal(Color.LightCoral, inner.BackColor)
            inner.Text = "15032024"
            box.FindForm().Controls(1).Focus()
            Application.DoEvents()
            Assert.Equal(SystemColors.Window, inner.BackColor) ' a corrected date is no longer marked
            box.FindForm().Dispose()
        End Using
        Assert.Equal({"ATTENZIONE DATA  ERRATA"}, warnings)
    End Sub

    ' Backspace and Delete edit the date that code set: Delete before a separator pulls the later digits
    ' left past it, and the separators stay where they are.
    <Fact>
    Public Sub EditingKeysWorkOnTheDateSetAndKeepTheSeparators()
        Dim box = Leave("")
        Dim inner = box.Controls.OfType(Of TextBox).First()
        box.Text = "15/03/2024"
        inner.SelectionStart = 10
        Press(inner, New KeyPressEventArgs(ChrW(8)))
        Assert.Equal("15/03/202_", inner.Text)
        inner.SelectionStart = 2
        Press(inner, New KeyEventArgs(Keys.Delete))
        Assert.Equal("15/32/02__", inner.Text)
        box.FindForm().Dispose()
    End Sub

    ' Raises the key event on the inner box, as the keyboard does.
    Private Shared Sub Press(inner As TextBox, e As EventArgs)
        Dim name = If(TypeOf e Is KeyPressEventArgs, "OnKeyPress", "OnKeyDown")
        GetType(TextBox).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(inner, {e})
    End Sub

    ' Types the text into the box on a shown form, then moves the focus away; the caller disposes the form.
    Private Function Leave(typed As String) As TextBoxDate.TextBoxDate
        Dim f As New Form, box As New TextBoxDate.TextBoxDate, other As New TextBox
        box.Mask = "##/##/####"
        f.Controls.AddRange({box, other})
        f.Show()
        Dim inner = box.Controls.OfType(Of TextBox).First()
        inner.Focus()
        inner.Text = typed
        other.Focus()
        Application.DoEvents()
        Return box
    End Function

End Class
