' Stand-in for the COM library ADODB (Microsoft ActiveX Data Objects): the Jet SQL dialect and Jet value types
' on SQLite (dates as TEXT 'yyyy-MM-dd HH:mm:ss', Yes/No as 0/1).
Imports System.Globalization
Imports System.Text

Namespace ADODB
    Friend Module Jet
        Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"
        Private ReadOnly Italian As New CultureInfo("it-IT")

        ' #..# date literals become date text; ? markers become @p1, @p2...; quoted text and [names] stay.
        Function Translate(sql As String) As String
            Dim sb As New StringBuilder()
            Dim n As Integer = 0
            Dim i As Integer = 0
            While i < sql.Length
                Dim ch = sql(i)
                Dim close As Integer = -1
                If ch = "'"c OrElse ch = """"c Then
                    close = sql.IndexOf(ch, i + 1)
                ElseIf ch = "["c Then
                    close = sql.IndexOf("]"c, i + 1)
                ElseIf ch = "#"c Then
                    close = sql.IndexOf("#"c, i + 1)
                    If close > 0 Then
                        sb.Append("'"c).Append(LiteralDate(sql.Substring(i + 1, close - i - 1)).ToString(DateFormat, CultureInfo.InvariantCulture)).Append("'"c)
                        i = close + 1
                        Continue While
                    End If
                ElseIf ch = "?"c Then
                    n += 1
                    sb.Append("@p").Append(n)
                    i += 1
                    Continue While
                End If
                If close < 0 Then close = i
                sb.Append(sql, i, close - i + 1)
                i = close + 1
            End While
            Return sb.ToString()
        End Function

        ' Jet reads #a/b/c#: year first when a has 3 or more digits, else month first if valid, else day first.
        Function LiteralDate(text As String) As Date
            Dim parts = text.Trim().Split(New Char() {" "c}, 2, StringSplitOptions.RemoveEmptyEntries)
            Dim p = parts(0).Split("/"c, "-"c, "."c)
            Dim d = p.Select(Function(x) Integer.Parse(x)).ToArray()
            Dim y, m, dd As Integer
            If p(0).Length >= 3 Then
                y = d(0) : m = d(1) : dd = d(2)
            Else
                If d(0) <= 12 Then m = d(0) : dd = d(1) Else dd = d(0) : m = d(1)
                y = d(2)
                If p(2).Length <= 2 Then y += If(y < 30, 2000, 1900)
            End If
            Dim result As New Date(y, m, dd)
            If parts.Length > 1 Then result = result.Add(Date.Parse(parts(1), CultureInfo.InvariantCulture).TimeOfDay)
            Return result
        End Function

        Function YearOf(v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            Dim s = Convert.ToString(v, CultureInfo.InvariantCulture)
            If s.Length >= 4 Then Return CLng(s.Substring(0, 4))
            Return DBNull.Value
        End Function

        Private Enum Kind
            Other
            Text
            Data
            YesNo
            Whole
            Real
        End Enum

        ' What a column holds, by its declared type in data/schema.sql (TEXT, DATETIME, BOOLEAN, INTEGER, DOUBLE),
        ' or for an expression (SUM, Year...) by the storage class of its first value.
        Private Function KindOf(declType As String) As Kind
            Dim t = If(declType, "").ToUpperInvariant()
            If t.Contains("TEXT") Then Return Kind.Text
            If t.Contains("DATE") Then Return Kind.Data
            If t.Contains("BOOL") Then Return Kind.YesNo
            If t.Contains("DOUB") OrElse t.Contains("REAL") Then Return Kind.Real
            If t.Contains("INT") Then Return Kind.Whole
            Return Kind.Other
        End Function

        ' A stored value as ADO hands it back, by the column's declared type.
        Function FromSqlite(v As Object, declType As String) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            Select Case KindOf(declType)
                Case Kind.Data
                    Dim d As Date
                    If Date.TryParseExact(CStr(v), DateFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
                    Return v
                Case Kind.YesNo
                    Return Convert.ToInt64(v, CultureInfo.InvariantCulture) <> 0
                Case Kind.Text
                    Return Convert.ToString(v, CultureInfo.InvariantCulture)
                Case Kind.Real
                    If TypeOf v Is Long Then Return CDbl(v)
            End Select
            If TypeOf v Is Long Then
                Dim l = CLng(v)
                If l >= Integer.MinValue AndAlso l <= Integer.MaxValue Then Return CInt(l)
                Return l
            End If
            Return v
        End Function

        ' A value assigned to a field, coerced to the column's declared type as Jet does (Italian culture, day first).
        Function ToSqlite(v As Object, declType As String) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            Dim k = KindOf(declType)
            If k = Kind.Text Then Return CStr(v)
            If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return DBNull.Value
            Select Case k
                Case Kind.Data
                    Dim s = TryCast(v, String)
                    If s IsNot Nothing AndAlso (s = "00.00.00" OrElse s = "00:00:00" OrElse s = "0.00.00") Then v = New Date(1899, 12, 30)
                    If s IsNot Nothing AndAlso Not TypeOf v Is Date Then v = Date.Parse(s, Italian)
                    Return CDate(v).ToString(DateFormat, CultureInfo.InvariantCulture)
                Case Kind.YesNo
                    Return If(CBool(v), 1L, 0L)
                Case Kind.Whole
                    Return Convert.ToInt64(Convert.ToDouble(v, Italian))
                Case Kind.Real
                    Return Convert.ToDouble(v, Italian)
            End Select
            Return v
        End Function
    End Module
End Namespace
