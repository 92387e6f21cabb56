' Stand-in for the COM library ADODB (Microsoft ActiveX Data Objects): Connection.
' A Jet/ACE connection string opens the SQLite file named by its Data Source.
Imports Microsoft.Data.Sqlite

Namespace ADODB
    Public Class Connection
        Public Property ConnectionString As String = ""
        Public Property ConnectionTimeout As Integer = 15
        Friend Db As SqliteConnection

        Public ReadOnly Property State As Integer
            Get
                Return If(Db Is Nothing, 0, ObjectStateEnum.adStateOpen)
            End Get
        End Property

        Shared Sub New()
            SQLitePCL.Batteries_V2.Init()
        End Sub

        ''' <summary>
        ''' Unlike ADO, Open here takes no arguments and accepts only a Jet or ACE provider, opening
        ''' the Data Source file with SQLite instead of through OLE DB.
        ''' </summary>
        Public Sub Open()
            If Db IsNot Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is open.")
            Dim keys = ParseConnectionString(ConnectionString)
            Dim provider As String = ""
            Dim source As String = ""
            keys.TryGetValue("provider", provider)
            keys.TryGetValue("data source", source)
            If Not (provider.StartsWith("Microsoft.Jet.OLEDB", StringComparison.OrdinalIgnoreCase) OrElse
                    provider.StartsWith("Microsoft.ACE.OLEDB", StringComparison.OrdinalIgnoreCase)) Then
                Throw New NotSupportedException("ADODB stand-in: provider '" & provider & "' is not served; only Jet/ACE .mdb files (kept as SQLite files) are.")
            End If
            If Not IO.File.Exists(source) Then Throw New IO.FileNotFoundException("Could not find file '" & source & "'.", source)
            Dim c As New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = source, .Mode = SqliteOpenMode.ReadWrite}.ToString())
            c.Open()
            ' SQLite has no built-in Year function, so one is registered here to let Jet-style
            ' queries that call Year run.
            c.CreateFunction(Of Object, Object)("Year", Function(v) Jet.YearOf(v), True)
            Db = c
        End Sub

        Public Sub Close()
            If Db Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            Db.Dispose()
            Db = Nothing
        End Sub

        ' Keys in any case; empty ";;" segments and a trailing key without "=" are skipped; values may be quoted.
        Friend Shared Function ParseConnectionString(s As String) As Dictionary(Of String, String)
            Dim keys As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim i As Integer = 0
            s = If(s, "")
            While i < s.Length
                Dim eq = s.IndexOf("="c, i)
                Dim semi = s.IndexOf(";"c, i)
                If eq < 0 OrElse (semi >= 0 AndAlso semi < eq) Then
                    If semi < 0 Then Exit While
                    i = semi + 1
                    Continue While
                End If
                Dim key = s.Substring(i, eq - i).Trim()
                Dim j = eq + 1
                While j < s.Length AndAlso s(j) = " "c
                    j += 1
                End While
                Dim value As String
                If j < s.Length AndAlso (s(j) = "'"c OrElse s(j) = """"c) AndAlso s.IndexOf(s(j), j + 1) > 0 Then
                    Dim close = s.IndexOf(s(j), j + 1)
                    value = s.Substring(j + 1, close - j - 1)
                    semi = s.IndexOf(";"c, close)
                Else
                    semi = s.IndexOf(";"c, j)
                    value = If(semi < 0, s.Substring(j), s.Substring(j, semi - j)).Trim()
                End If
                keys(key) = value
                If semi < 0 Then Exit While
                i = semi + 1
            End While
            Return keys
        End Function
    End Class

    Public Class ConnectionClass
        Inherits Connection
    End Class
End Namespace
