' Drives a lookup dialog as its user does: shown modally, as the programs show it, with input raised on its controls.
Module Dialog
    ''' <summary>Shows f with ShowDialog, runs act once it is on screen, closes it if still open; rethrows what act threw.</summary>
    Sub Run(f As Form, act As Action)
        Dim err As Exception = Nothing
        AddHandler f.Shown, Sub()
                                Try
                                    act()
                                Catch ex As Exception
                                    err = ex
                                End Try
                                If f.Visible Then f.Close()
                            End Sub
        f.ShowDialog()
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Function Texts(lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    Function Headers(lv As ListView) As String()
        Return lv.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text).ToArray()
    End Function
End Module
