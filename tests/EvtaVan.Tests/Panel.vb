Imports EvtaVan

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
        Return Opened(Sub() ControlPanel.ApriNuovaForm(name, 10, 20, 579, 470, UltimoNumero(User, name), k, "V"))
    End Function

    ''' <summary>The panel's saved form of an application, as its restore (ApriDOCUMENTI) opens it again.</summary>
    Protected Function Restore(application As String) As Form
        Return Opened(Sub() ControlPanel.ApriDOCUMENTI("", application))
    End Function

    Private Shared Function Opened(open As Action) As Form
        Dim before = Application.OpenForms.Cast(Of Form).ToList()
        open()
        Return Application.OpenForms.Cast(Of Form).Except(before).Single()
    End Function

    ''' <summary>The CFGPANEL0F rows of an application in EvtaVan.MDB, each row's values joined by "|".</summary>
    Protected Function Saved(application As String, columns As String) As String()
        Return Rows(Server, "SELECT " & columns & " FROM CFGPANEL0F WHERE FAPPLICAZ = $1 ORDER BY FPROGR", application)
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
