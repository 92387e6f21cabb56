Imports EvtaVan
Imports Xunit

' Panel (the shared setup behind the licence) plus what the tests of the panel's other forms also need: reading
' rows back, and answering the modal dialog (lookup or message box) that a click shows.
Public MustInherit Class PanelForms
    Inherits Panel

    Protected Sub New(company As String(), ParamArray panel As String())
        MyBase.New(company, panel)
    End Sub

    ''' <summary>Each row of sql ("SELECT a, b FROM ...") on db, its values joined by "|".</summary>
    Protected Shared Function Rows(db As ADODB.Connection, sql As String) As String()
        Dim rs As New ADODB.Recordset, r As New List(Of String)
        Dim n = sql.Substring(7, sql.IndexOf(" FROM ") - 7).Split(","c).Length
        rs.Open(sql, db, 1, 3)
        While Not rs.EOF
            r.Add(String.Join("|", Enumerable.Range(0, n).Select(Function(i) CStr(rs.Fields(i).Value))))
            rs.MoveNext()
        End While
        rs.Close()
        Return r.ToArray()
    End Function

    ''' <summary>Runs click, which shows a modal dialog; once it is on screen runs act on it, closes it if still
    ''' open; rethrows what act threw.</summary>
    Protected Shared Sub OnDialog(click As Action, act As Action(Of Form))
        Dim err As Exception = Nothing, seen = False
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                   If d Is Nothing Then Return
                                   t.Stop()
                                   seen = True
                                   Try
                                       act(d)
                                   Catch ex As Exception
                                       err = ex
                                   End Try
                                   If d.Visible Then d.Close()
                               End Sub
            t.Start()
            click()
        End Using
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
        Assert.True(seen)
    End Sub

    ''' <summary>In a lookup dialog: its headers with their widths, then its rows; picks row i by double click.</summary>
    Protected Shared Function Pick(d As Form, i As Integer) As String()
        Dim lv = CType(d, MyRicerca.FRicerca).ListView1
        Dim shown = lv.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text & ":" & c.Width).
            Concat(lv.Items.Cast(Of ListViewItem).Select(Function(it) String.Join("|", it.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)))).ToArray()
        lv.Items(i).Selected = True
        Raise(lv, "DoubleClick")
        Return shown
    End Function

    ''' <summary>In a message box, presses the button showing text.</summary>
    Protected Shared Sub Press(d As Form, text As String)
        d.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    ''' <summary>Waits for the process running the program file, kills it and returns the arguments after file.</summary>
    Protected Shared Function Started(file As String) As String()
        Dim until = Now.AddSeconds(20)
        Do
            For Each d In IO.Directory.GetDirectories("/proc")
                Dim args = If(IO.File.Exists(d & "/cmdline"), IO.File.ReadAllText(d & "/cmdline").Split(ChrW(0)), {})
                If Array.IndexOf(args, file) >= 0 Then
                    Process.GetProcessById(CInt(IO.Path.GetFileName(d))).Kill()
                    Return args.Skip(Array.IndexOf(args, file) + 1).Where(Function(a) a <> "").ToArray()
                End If
            Next
            Threading.Thread.Sleep(100)
        Loop While Now < until
        Return Nothing
    End Function

    ''' <summary>Copies the built program folder bin/name (beside the test assembly's) into the server folder.</summary>
    Protected Shared Sub Install(name As String)
        For Each f In IO.Directory.GetFiles(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(PanelForms).Assembly.Location), "..", name))
            IO.File.Copy(f, ServerDir & IO.Path.GetFileName(f), True)
        Next
    End Sub

    Protected Shared Function Grid(g As DataGridView) As String()
        Return g.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))).ToArray()
    End Function
End Class
