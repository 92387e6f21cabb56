' Test helper (not a stand-in): a temp SQLite file, i.e. a Jet .MDB for the ADODB stand-in, made from
' data/schema.sql plus the test's own SQL, and an ADODB connection opened on it as the programs open theirs.
Imports Microsoft.Data.Sqlite

Public Module TestDb
    ''' <summary>Makes the file Name in a new temp folder from data/schema.sql and Sql; returns its path.</summary>
    Public Function Create(Name As String, ParamArray Sql As String()) As String
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "suite-test-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim path = IO.Path.Combine(folder, Name)
        Using c As New SqliteConnection("Data Source=" & path)
            c.Open()
            For Each s In {Schema()}.Concat(Sql)
                If s.Trim() <> "" Then
                    Using cmd = c.CreateCommand()
                        cmd.CommandText = s
                        cmd.ExecuteNonQuery()
                    End Using
                End If
            Next
        End Using
        Return path
    End Function

    ''' <summary>Create, then an open ADODB.Connection on the file with a Jet connection string.</summary>
    Public Function Connect(Name As String, ParamArray Sql As String()) As ADODB.Connection
        Dim db As New ADODB.Connection
        db.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" & Create(Name, Sql) & ";;Jet OLEDB:Database Password=test"
        db.ConnectionTimeout = 40
        db.Open()
        Return db
    End Function

    ' data/schema.sql of the repo whose bin/<Name>.Tests/ holds the test assembly.
    Private Function Schema() As String
        Return IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(TestDb).Assembly.CodeBase).LocalPath), "..", "..", "data", "schema.sql"))
    End Function
End Module
