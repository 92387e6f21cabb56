' Stand-in for the COM library ADODB (Microsoft ActiveX Data Objects): Fields, Field.
' Fields are found by name without regard to case, or by ordinal in the select list.
Namespace ADODB
    Public Class Fields
        Private ReadOnly Rs As Recordset

        Friend Sub New(rs As Recordset)
            Me.Rs = rs
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Rs.Names.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                Dim s = TryCast(Index, String)
                Dim n As Integer
                If s IsNot Nothing Then
                    n = Rs.Names.FindIndex(Function(x) String.Equals(x, s, StringComparison.OrdinalIgnoreCase))
                    If n < 0 Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal: " & s)
                Else
                    n = CInt(Index)
                    If n < 0 OrElse n >= Rs.Names.Count Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal: " & n)
                End If
                Return New Field(Rs, n)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Only Value is offered here, while the ADO Field also has Name, Type, DefinedSize,
    ''' OriginalValue and more.
    ''' </summary>
    Public Class Field
        Private ReadOnly Rs As Recordset
        Private ReadOnly N As Integer

        Friend Sub New(rs As Recordset, n As Integer)
            Me.Rs = rs
            Me.N = n
        End Sub

        Public Property Value As Object
            Get
                Return Rs.Current()(N)
            End Get
            Set(v As Object)
                If Rs.Changed.Count = 0 Then Rs.Original = CType(Rs.Current().Clone(), Object())
                Rs.Current()(N) = v
                Rs.Changed.Add(N)
            End Set
        End Property
    End Class
End Namespace
