Imports System.Reflection
Imports EvtaVan
Imports Microsoft.Data.Sqlite

' Behind the licence: the module state FControlPanel.Form1_Load sets once Geconnect grants it (DB1 on the company's
' file, DB2 on the server folder's EvtaVan.MDB, TipoConnessione, User, Ditta, ServerDir), each file a temp one made
' from data/schema.sql plus the test's rows. Analysis forms are opened through FControlPanel.ApriNuovaForm, as its
' buttons and its restore open them; all forms and connections are closed afterwards.
Public MustInherit Class Panel
    Implements IDisposable
    Protected ReadOnly ControlPanel As New FControlPanel
    Private ReadOnly Server As String

    Protected Sub New(company As String(), ParamArray panel As String())
        DB1 = Jet(TestDb.Create("Dati.mdb", company))
        Server = TestDb.Create("EvtaVan.MDB", panel)
        DB2 = Jet(Server)
        ServerDir = IO.Path.GetDirectoryName(Server) & "/"
        TipoConnessione = "MDB"
        User = "ADMIN"
        Ditta = "01"
        apri = True
        ControlPanel.AggiornaValoriStandardTabella()
    End Sub

    Private Shared Function Jet(path As String) As ADODB.Connection
        Dim db As New ADODB.Connection
        db.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & ";;Jet OLEDB:Database "
        db.ConnectionTimeout = 40
        db.Open()
        Return db
    End Function

    ''' <summary>ApriNuovaForm as a panel button calls it (blank search slots 1..30, set ones given as slot, value).</summary>
    Protected Function Open(name As String, ParamArray slots As Object()) As Form
        Dim k = Enumerable.Repeat(" ", 31).ToArray()
        For i = 0 To slots.Length - 1 Step 2
            k(CInt(slots(i))) = CStr(slots(i + 1))
        Next
        Dim before = Application.OpenForms.Cast(Of Form).ToList()
        ControlPanel.ApriNuovaForm(name, 10, 20, 579, 470, UltimoNumero(User, name), k, "V")
        Return Application.OpenForms.Cast(Of Form).Except(before).Single()
    End Function

    ''' <summary>The CFGPANEL0F rows of an application in EvtaVan.MDB, each row's values joined by "|".</summary>
    Protected Function Saved(application As String, columns As String) As String()
        Dim r As New List(Of String)
        Using c As New SqliteConnection("Data Source=" & Server), cmd = c.CreateCommand()
            c.Open()
            cmd.CommandText = "SELECT " & columns & " FROM CFGPANEL0F WHERE FAPPLICAZ = $a ORDER BY FPROGR"
            cmd.Parameters.AddWithValue("$a", application)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    r.Add(String.Join("|", Enumerable.Range(0, rd.FieldCount).Select(Function(i) Convert.ToString(rd.GetValue(i)))))
                End While
            End Using
        End Using
        Return r.ToArray()
    End Function

    ''' <summary>
    ''' Runs act while a timer answers each modal window it opens: a message box with OK (its text is returned), any
    ''' other dialog through answer (or it is closed).
    ''' </summary>
    Protected Shared Function Modal(act As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                       Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                       If text Is Nothing AndAlso answer IsNot Nothing Then answer(f) Else texts.Add(If(text Is Nothing, f.GetType().Name, CStr(text.GetValue(f))))
                                       If f.Visible Then f.Close()
                                   Next
                               End Sub
            t.Start()
            act()
        End Using
        Return texts
    End Function

    ''' <summary>Raises a control's event through its On(name) method, as the mouse or keyboard would.</summary>
    Protected Shared Sub Raise(c As Object, name As String, Optional e As EventArgs = Nothing)
        e = If(e, EventArgs.Empty)
        c.GetType().GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>A form's control or member that the form keeps Private (the charts).</summary>
    Protected Shared Function Member(f As Object, name As String) As Object
        Return f.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        ControlPanel.Dispose()
        DB1.Close()
        DB2.Close()
    End Sub
End Class
