' Test helper (not a stand-in): drives the WinForms code as its user does, and reads back what it wrote.
Imports System.Reflection
Imports Microsoft.Data.Sqlite

Public Module Ui
    ''' <summary>
    ''' Runs act while a timer on this thread answers each modal window it opens: a message box gets reply and its
    ''' text is returned; any other dialog is handed to answer (or closed). What answer throws is rethrown.
    ''' </summary>
    Public Function Modal(act As Action, Optional reply As DialogResult = DialogResult.Yes, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String), seen As New HashSet(Of Form), err As Exception = Nothing
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible AndAlso seen.Add(x)).ToList()
                                       Try
                                           Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                           If text IsNot Nothing Then
                                               texts.Add(CStr(text.GetValue(f)))
                                               f.DialogResult = reply
                                           ElseIf answer IsNot Nothing Then
                                               answer(f)
                                           Else
                                               texts.Add(f.GetType().Name)
                                           End If
                                       Catch ex As Exception
                                           err = ex
                                       End Try
                                       If f.Visible Then f.Close()
                                   Next
                               End Sub
            t.Start()
            act()
        End Using
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
        Return texts
    End Function

    ''' <summary>Raises a control's event through its On(name) method, as the mouse or keyboard would.</summary>
    Public Sub Raise(c As Object, name As String, Optional e As EventArgs = Nothing)
        e = If(e, EventArgs.Empty)
        c.GetType().GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>A form's control or component by its field name (the designers declare them Friend or Private).</summary>
    Public Function Member(f As Object, name As String) As Object
        Return f.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f)
    End Function

    Public Function Cells(item As ListViewItem) As String()
        Return item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray()
    End Function

    ''' <summary>
    ''' Runs act, which prints; returns the page count of each PDF file that the virtual printer (data/make-printer.sh)
    ''' wrote into ~/PDF meanwhile, once each is complete (it waits up to a minute for them).
    ''' </summary>
    Public Function Printed(act As Action) As Integer()
        Dim folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim files = Function() If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder, "*.pdf"), {})
        Dim before = files()
        act()
        Dim pdfs As String() = {}, until = Now.AddSeconds(60)
        Do Until (pdfs.Length > 0 AndAlso pdfs.All(Function(p) p.TrimEnd().EndsWith("%%EOF"))) OrElse Now > until
            Threading.Thread.Sleep(200)
            pdfs = files().Except(before).Select(Function(f) Text.Encoding.GetEncoding(28591).GetString(IO.File.ReadAllBytes(f))).ToArray()
        Loop
        Return pdfs.Select(Function(p) Text.RegularExpressions.Regex.Matches(p, "/Type\s*/Page\b").Count).ToArray()
    End Function

    ''' <summary>The rows of a query on a SQLite file, each row's values joined by "|"; values bind to $1, $2...</summary>
    Public Function Rows(file As String, sql As String, ParamArray values As Object()) As String()
        Dim r As New List(Of String)
        Using c As New SqliteConnection("Data Source=" & file), cmd = c.CreateCommand()
            c.Open()
            cmd.CommandText = sql
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("$" & (i + 1), values(i))
            Next
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    r.Add(String.Join("|", Enumerable.Range(0, rd.FieldCount).Select(Function(i) Convert.ToString(rd.GetValue(i)))))
                End While
            End Using
        End Using
        Return r.ToArray()
    End Function
End Module
