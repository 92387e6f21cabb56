' Stand-in for the COM library ADODB (Microsoft ActiveX Data Objects): Recordset.
' Open runs the SQL on the connection's SQLite file and fetches the whole result (a keyset cursor);
' a statement that returns no rows (INSERT, DELETE) leaves the recordset closed.
' AddNew/Update write back to the single table of a "Select T.* From T ..." recordset, by rowid.
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Namespace ADODB
    Public Class Recordset
        Private ReadOnly _fields As New Fields(Me)
        Private Conn As Connection
        Private Table As String
        Friend Names As New List(Of String)
        Friend Types As New List(Of String)
        Friend Rows As New List(Of Object())
        Private RowIds As New List(Of Long)
        Private Pos As Integer
        Private IsOpen As Boolean
        Private Adding As Boolean
        Friend Changed As New HashSet(Of Integer)
        Friend Original As Object()

        ''' <summary>
        ''' CursorType, LockType and Options are ignored: every recordset fetches all its rows, so
        ''' RecordCount is the row count even for a forward-only cursor, where ADO gives -1, and a
        ''' read-only lock does not stop AddNew or Update, unlike ADO.
        ''' </summary>
        Public Sub Open(Source As Object, Optional ActiveConnection As Object = Nothing, Optional CursorType As CursorTypeEnum = -1, Optional LockType As LockTypeEnum = -1, Optional Options As Integer = -1)
            If IsOpen Then Throw New InvalidOperationException("Operation is not allowed when the object is open.")
            Dim cmd = TryCast(Source, Command)
            Dim sql As String = If(cmd IsNot Nothing, cmd.CommandText, CStr(Source))
            Conn = If(TryCast(ActiveConnection, Connection), cmd?.ActiveConnection)
            If Conn Is Nothing OrElse Conn.Db Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            Table = Nothing
            Dim m = Regex.Match(sql, "^\s*Select\s+(\[[^\]]+\]|\w+)\.\*\s+From\s+(\[[^\]]+\]|\w+)(\s+(Where|Order)\b.*)?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success AndAlso String.Equals(m.Groups(1).Value, m.Groups(2).Value, StringComparison.OrdinalIgnoreCase) Then
                Table = m.Groups(2).Value.Trim("["c, "]"c)
                sql = Regex.Replace(sql, "^\s*Select\s+", "Select " & m.Groups(1).Value & ".rowid, ", RegexOptions.IgnoreCase)
            End If
            Names.Clear() : Types.Clear() : Rows.Clear() : RowIds.Clear() : Changed.Clear()
            Adding = False
            Using c = Conn.Db.CreateCommand()
                c.CommandText = Jet.Translate(sql)
                If cmd IsNot Nothing Then
                    For i = 0 To cmd.Parameters.Count - 1
                        c.Parameters.AddWithValue("@p" & (i + 1), If(cmd.Parameters(i).Value, DBNull.Value))
                    Next
                End If
                Using r = c.ExecuteReader()
                    If r.FieldCount = 0 Then Return
                    Dim first = If(Table Is Nothing, 0, 1)
                    For i = first To r.FieldCount - 1
                        Names.Add(r.GetName(i))
                        Types.Add(DeclaredType(r, i))
                    Next
                    While r.Read()
                        If Table IsNot Nothing Then RowIds.Add(r.GetInt64(0))
                        Dim row(Names.Count - 1) As Object
                        For i = 0 To Names.Count - 1
                            row(i) = Jet.FromSqlite(r.GetValue(i + first), Types(i))
                        Next
                        Rows.Add(row)
                    End While
                End Using
            End Using
            Pos = 0
            IsOpen = True
        End Sub

        ' The column's declared type; for an expression (SUM, Year...) the first row's storage class, so its values keep their stored type.
        Private Shared Function DeclaredType(r As SqliteDataReader, i As Integer) As String
            Try
                Return r.GetDataTypeName(i)
            Catch ex As Exception
                Return ""
            End Try
        End Function

        Public Sub Close()
            If Not IsOpen Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            IsOpen = False
            Rows.Clear()
        End Sub

        Public ReadOnly Property State As Integer
            Get
                Return If(IsOpen, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return Pos >= Rows.Count
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                Return Pos < 0 OrElse Rows.Count = 0
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        Public Sub MoveFirst()
            If Rows.Count = 0 Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Pos = 0
        End Sub

        ''' <summary>
        ''' Moving off a row does not call Update as ADO does, so field values assigned to that row
        ''' are not written to the file by the move.
        ''' </summary>
        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Pos += 1
        End Sub

        Public Sub MoveLast()
            If Rows.Count = 0 Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Pos = Rows.Count - 1
        End Sub

        Public ReadOnly Property Fields As Fields
            Get
                Return _fields
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                Return _fields(Index)
            End Get
        End Property

        Friend Function Current() As Object()
            If Not IsOpen OrElse Pos < 0 OrElse Pos >= Rows.Count Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Return Rows(Pos)
        End Function

        ''' <summary>
        ''' Values already assigned to the current row are not written before the new row is added,
        ''' unlike ADO, which calls Update first.
        ''' </summary>
        Public Sub AddNew()
            If Table Is Nothing Then Throw New InvalidOperationException("Current Recordset does not support updating.")
            Dim row(Names.Count - 1) As Object
            For i = 0 To row.Length - 1
                row(i) = DBNull.Value
            Next
            Rows.Add(row)
            RowIds.Add(0)
            Pos = Rows.Count - 1
            Adding = True
            Changed.Clear()
        End Sub

        ' adEditAdd after AddNew, adEditInProgress once a field of the current row is assigned.
        Public ReadOnly Property EditMode As EditModeEnum
            Get
                Return If(Adding, EditModeEnum.adEditAdd, If(Changed.Count > 0, EditModeEnum.adEditInProgress, EditModeEnum.adEditNone))
            End Get
        End Property

        ' Drops the row that AddNew added, or puts back the values assigned since the last Update.
        Public Sub CancelUpdate()
            If Adding Then
                Rows.RemoveAt(Pos) : RowIds.RemoveAt(Pos)
                ' A cancelled AddNew leaves the recordset at EOF, whereas ADO makes the row that
                ' was current before AddNew current again.
                Pos = Rows.Count
            ElseIf Changed.Count > 0 Then
                Rows(Pos) = Original
            End If
            Adding = False
            Changed.Clear()
        End Sub

        Public Sub Update()
            If Table Is Nothing Then Throw New InvalidOperationException("Current Recordset does not support updating.")
            Dim row = Current()
            Dim cols = Changed.OrderBy(Function(i) i).ToList()
            Using c = Conn.Db.CreateCommand()
                Dim cn = cols.Select(Function(i) """" & Names(i).Replace("""", """""") & """").ToList()
                If Adding Then
                    c.CommandText = "INSERT INTO """ & Table & """ (" & String.Join(", ", cn) & ") VALUES (" & String.Join(", ", cols.Select(Function(i) "@v" & i)) & ")"
                    If cols.Count = 0 Then c.CommandText = "INSERT INTO """ & Table & """ DEFAULT VALUES"
                Else
                    If cols.Count = 0 Then Return
                    c.CommandText = "UPDATE """ & Table & """ SET " & String.Join(", ", cols.Select(Function(i, k) cn(k) & " = @v" & i)) & " WHERE rowid = @rid"
                    c.Parameters.AddWithValue("@rid", RowIds(Pos))
                End If
                For Each i In cols
                    Dim v = Jet.ToSqlite(row(i), Types(i))
                    c.Parameters.AddWithValue("@v" & i, v)
                    row(i) = Jet.FromSqlite(v, Types(i))
                Next
                c.ExecuteNonQuery()
            End Using
            If Adding Then
                Using c = Conn.Db.CreateCommand()
                    c.CommandText = "SELECT last_insert_rowid()"
                    RowIds(Pos) = CLng(c.ExecuteScalar())
                End Using
            End If
            Adding = False
            Changed.Clear()
        End Sub
    End Class

    Public Class RecordsetClass
        Inherits Recordset
    End Class
End Namespace
