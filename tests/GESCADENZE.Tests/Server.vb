Imports GESCADENZE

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
        Return Ui.Rows(Dir & file, sql)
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
