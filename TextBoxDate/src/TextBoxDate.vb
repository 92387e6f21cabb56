''' <summary>
''' A masked date-entry control that keeps two parallel char arrays sized to the mask: aMskMask
''' holds the raw mask and aMask holds the characters shown, with '#' (digit) and '&amp;' (any char)
''' slots shown as '_'. Mask must be set before Text or any typing, because SetMask sizes both
''' arrays. The key handlers edit aMask in place, skip separator positions, then rebuild
''' TEXTBOX.Text from aMask and restore the caret. The Text setter, Leave and the picker's CloseUp
''' send values through FormDataNew and/or SetText.
''' </summary>
Public Class TextBoxDate

    Private aMskMask() As Char
    Private aMask() As Char
    Private tmpMask As String
    Private a As Integer

    Public Property Mask() As String
        Get
            Return tmpMask
        End Get
        Set(ByVal value As String)
            tmpMask = value
            SetMask()
        End Set
    End Property

    Public Overrides Property Text() As String
        Get
            Return TEXTBOX.Text

        End Get
        Set(ByVal value As String)
            TEXTBOX.Text = value
            ' A value equal to the raw mask or to its prompt form counts as empty and resets every
            ' slot to the prompt.
            If TEXTBOX.Text <> tmpMask AndAlso TEXTBOX.Text <> tmpMask.Replace("#", "_") Then
                TEXTBOX.Text = FormDataNew(TEXTBOX)
                ' The "00.00.00" no-date marker is kept as shown; SetText would rewrite it into the mask.
                If TEXTBOX.Text <> "00.00.00" Then SetText(TEXTBOX.Text)
            Else
                SetText("")
            End If
        End Set
    End Property

    Private Sub SetMask()
        ' 1. Set the base mask to use.
        ' It should be an empty string if no format is specified.
        On Error Resume Next
        TEXTBOX.Text = tmpMask
        ' Replace the mask meta chars with the edit control's prompt
        TEXTBOX.Text = TEXTBOX.Text.Replace("#", "_")
        TEXTBOX.Text = TEXTBOX.Text.Replace("&", "_")

        ' The '#' and '&' to '_' replacements are one-for-one, so this length equals
        ' tmpMask.Length. Example: mask "##.##.##" gives aMask "__.__.__" and aMskMask "##.##.##".
        ReDim aMask(TEXTBOX.Text.Length - 1)
        ReDim aMskMask(TEXTBOX.Text.Length - 1)
        For i As Integer = 0 To tmpMask.Length - 1
            If tmpMask.Substring(i, 1) = "#" Or tmpMask.Substring(i, 1) = "&" Then
                aMask.SetValue("_"c, i)
            Else
                aMask.SetValue(CChar(tmpMask.Substring(i, 1)), i)
            End If

        Next
        For i As Integer = 0 To tmpMask.Length - 1
            aMskMask.SetValue(CChar(tmpMask.Substring(i, 1)), i)


        Next

    End Sub

    Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)
        ' MyBase.OnKeyUp is not called, so this control's own KeyUp event is not raised.
        e.Handled = True
    End Sub

    Public Sub SetText(ByVal txt As String)
        Dim i As Integer

        On Error Resume Next

        ' An empty txt returns every editable slot to '_' and every literal slot to its mask
        ' character.
        If txt = "" Then
            For i = 0 To tmpMask.Length - 1

                If tmpMask.Substring(i, 1) = "#" Or tmpMask.Substring(i, 1) = "&" Then
                    aMask.SetValue("_"c, i)
                Else
                    aMask.SetValue(CChar(tmpMask.Substring(i, 1)), i)
                End If
            Next
        Else
            ' Editable slots take txt's character and literal slots keep the mask character, so
            ' "01/02/03" on mask "##.##.##" shows "01.02.03". Slots beyond txt's length keep their
            ' previous contents.
            For i = 0 To txt.Length - 1

                If tmpMask.Substring(i, 1) = "#" Or tmpMask.Substring(i, 1) = "&" Then
                    aMask.SetValue(CChar(txt.Substring(i, 1)), i)
                Else

                    aMask.SetValue(CChar(tmpMask.Substring(i, 1)), i)
                End If
            Next
        End If
        TEXTBOX.Text = ""
        For i = 0 To aMask.Length - 1

            TEXTBOX.Text += aMask.GetValue(i)
        Next i

    End Sub

    Private Sub TEXTBOX_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TEXTBOX.KeyDown

        Dim p As Integer = TEXTBOX.SelectionStart
        Dim i As Integer

        On Error Resume Next
        Select Case e.KeyCode

            Case Keys.Delete

                ' Delete shifts every editable character after the caret one slot left and jumps
                ' over separators. Example: "12.34.56" with the caret at 0 becomes "23.45.6_".
                TEXTBOX.Text = ""
                For i = p To aMask.Length - 1
                    Select Case aMskMask.GetValue(i)
                        Case ".", "-", "\", "/", ","
                            Continue For
                    End Select
                    Select Case aMskMask.GetValue(i + 1)
                        Case ".", "-", "\", "/", ","
                            aMask.SetValue(aMask.GetValue(i + 2), i)
                            ' Slot i+1 is a separator, so it is skipped. The loop increment then
                            ' lands on the next editable slot.
                            i = i + 1
                        Case Else
                            aMask.SetValue(aMask.GetValue(i + 1), i)
                    End Select
                Next
                aMask.SetValue("_"c, aMask.Length - 1)

                e.Handled = True
                TEXTBOX.Text = ""

                For i = 0 To aMask.Length - 1

                    TEXTBOX.Text += aMask.GetValue(i)
                Next i

                TEXTBOX.SelectionStart = p
        End Select

    End Sub

    Private Sub TEXTBOX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TEXTBOX.KeyPress
        Dim p As Integer = TEXTBOX.SelectionStart
        Dim i As Integer

        On Error Resume Next

        ' Backspace clears the editable slot left of the caret and skips one separator. Example:
        ' "12.34.56" with the caret at 3 or at 2 both give "1_.34.56" with the caret at 1.
        If Asc(e.KeyChar) = 8 Then 'keyascii = 8 == backspace
            Select Case CStr(aMskMask.GetValue(p - 1))
                Case ".", "-", "\", "/", ","
                    p = p - 2
                    aMask.SetValue("_"c, p)
                    p = p - 1
                Case Else
                    p = p - 1
                    aMask.SetValue("_"c, p)
                    p = p - 1
            End Select

            e.Handled = True
            TEXTBOX.Text = ""
            For i = 0 To aMask.Length - 1
                TEXTBOX.Text += aMask.GetValue(i)
            Next i
            TEXTBOX.SelectionStart = p + 1
            Exit Sub
        End If

        ' Other control characters fall through to the textbox's default handling.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If

        ' A caret on a separator moves one slot right before writing. Example: a digit typed at 2
        ' in "##.##.##" lands at 3 and leaves the caret at 4. A non-digit on a '#' slot undoes the
        ' step, so the caret stays at or just past its start.
        Select Case aMskMask.GetValue(p)
            Case ".", "-", "\", "/", ","

                p = p + 1
                If aMskMask.GetValue(p) = "#" Then
                    If Char.IsDigit(e.KeyChar) Then
                        aMask.SetValue(e.KeyChar, p)
                    Else
                        p = p - 1
                    End If
                ElseIf aMskMask.GetValue(p) = "&" Then
                    aMask.SetValue(e.KeyChar, p)
                End If
            Case Else

                If aMskMask.GetValue(p) = "#" Then
                    If Char.IsDigit(e.KeyChar) Then
                        aMask.SetValue(e.KeyChar, p)
                    Else
                        p = p - 1
                    End If
                ElseIf aMskMask.GetValue(p) = "&" Then
                    aMask.SetValue(e.KeyChar, p)
                End If

        End Select

        ' Handled stops the textbox inserting the key itself; the display comes only from aMask.
        e.Handled = True
        TEXTBOX.Text = ""
        For i = 0 To aMask.Length - 1
            TEXTBOX.Text += aMask.GetValue(i)
        Next i
        TEXTBOX.SelectionStart = p + 1

    End Sub

    Private Sub TEXTBOX_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TEXTBOX.Leave
        ' When focus leaves, the typed text is reformatted by FormDataNew.
        TEXTBOX.Text = FormDataNew(TEXTBOX)
    End Sub

    Private Sub DateTimePicker2_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker2.CloseUp

        ' The picker's date is converted implicitly to a string, and SetText then lays it over the
        ' mask slot by slot.
        Me.TEXTBOX.Text = sender.Value.Date
        SetText(Me.TEXTBOX.Text)
    End Sub

    Private Sub DateTimePicker2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub TEXTBOX_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TEXTBOX.MouseClick
        ' Clicking on the "00.00.00" marker, which the Text setter keeps as shown, replaces it
        ' with the empty prompt.
        If TEXTBOX.Text = "00.00.00" Then SetMask()
    End Sub
End Class
