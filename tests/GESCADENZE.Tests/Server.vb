Imports System.Reflection
Imports GESCADENZE
Imports Microsoft.Data.Sqlite

' A test's server folder, as data/make-server.sh lays one out: EvtaVan.MDB and Dati.mdb (data/schema.sql plus the
' test's rows) and blank images under the ICO\ names the forms open. Forms are reached through the program's
' default instances (My.Forms), as its own code reaches them; all forms and connections are closed afterwards.
Public MustInherit Class Server
    Implements IDisposable
    Protected ReadOnly Dir As String
    Private ReadOnly OldDir As String = Environment.CurrentDirectory

    Protected Sub New(ParamArray rows As String())
        Dim mdb = TestDb.Create("EvtaVan.MDB", rows)
        Dir = IO.Path.GetDirectoryName(mdb) & "/"
        IO.File.Copy(mdb, Dir & "Dati.mdb")
        Using b As New Bitmap(16, 16)
            For Each n In {"ricerca.png", "fine.png", "registra.png", "nuovo.png", "cancella.png", "stampa.png", "esci.ico", "anteprima.ico", "Logo.jpg"}
                b.Save(Dir & "ICO\" & n, Imaging.ImageFormat.Png)
            Next
        End Using
    End Sub

    ''' <summary>The module state FMENU_Load sets once the licence is granted: ServerDir, TipoConnessione, DB1 open.</summary>
    Protected Sub BehindTheLicence()
        ServerDir = Dir
        TipoConnessione = "MDB"
        DB1 = New ADODB.Connection
        DB1.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" & Dir & "EvtaVan.MDB;;Jet OLEDB:Database "
        DB1.ConnectionTimeout = 40
        DB1.Open()
    End Sub

    Friend ReadOnly Property Forms As GESCADENZE.My.MyProject.MyForms
        Get
            Return GESCADENZE.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>The rows of a query on the folder's file, each row's values joined by "|".</summary>
    Protected Function Rows(sql As String, Optional file As String = "EvtaVan.MDB") As String()
        Dim r As New List(Of String)
        Using c As New SqliteConnection("Data Source=" & Dir & file), cmd = c.CreateCommand()
            c.Open()
            cmd.CommandText = sql
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    r.Add(String.Join("|", Enumerable.Range(0, rd.FieldCount).Select(Function(i) Convert.ToString(rd.GetValue(i)))))
                End While
            End Using
        End Using
        Return r.ToArray()
    End Function

    ''' <summary>
    ''' Runs act while a timer on this thread answers each modal window it opens: a message box gets reply and its
    ''' text is returned; any other dialog is handed to answer (or closed). What answer throws is rethrown.
    ''' </summary>
    Protected Function Modal(act As Action, Optional reply As DialogResult = DialogResult.Yes, Optional answer As Action(Of Form) = Nothing) As List(Of String)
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
    Protected Shared Sub Raise(c As Object, name As String, Optional e As EventArgs = Nothing)
        e = If(e, EventArgs.Empty)
        c.GetType().GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>A form's control or component by its field name (the designer declares them Friend).</summary>
    Protected Shared Function Part(f As Form, name As String) As Object
        Return f.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f)
    End Function

    Protected Shared Function Cells(item As ListViewItem) As String()
        Return item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        For Each c As Object In {T1, TD1, DB1, DB2}
            Try
                c.Close()
            Catch ex As InvalidOperationException
            End Try
        Next
        Environment.CurrentDirectory = OldDir
    End Sub
End Class
