' Stand-in for the COM library ADODB (Microsoft ActiveX Data Objects): Command and its parameters.
' A Command is run through Recordset.Open; its parameters bind to the ? markers in order.
Namespace ADODB
    Public Class Command
        Public Property ActiveConnection As Connection
        Public Property CommandText As String = ""
        Public ReadOnly Property Parameters As New Parameters

        Public Function CreateParameter(Optional Name As String = "", Optional Type As DataTypeEnum = 0, Optional Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput, Optional Size As Integer = 0, Optional Value As Object = Nothing) As Parameter
            Return New Parameter With {.Name = Name, .Type = Type, .Direction = Direction, .Size = Size, .Value = Value}
        End Function
    End Class

    Public Class Parameters
        Private ReadOnly Items As New List(Of Parameter)

        Public Sub Append(p As Object)
            Items.Add(CType(p, Parameter))
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        ''' <summary>
        ''' Only an ordinal is taken here, while the ADO Parameters collection also finds an item by
        ''' name.
        ''' </summary>
        Default Public ReadOnly Property Item(Index As Integer) As Parameter
            Get
                Return Items(Index)
            End Get
        End Property
    End Class

    Public Class Parameter
        Public Property Name As String
        Public Property Type As DataTypeEnum
        Public Property Direction As ParameterDirectionEnum
        Public Property Size As Integer
        Public Property Value As Object
    End Class
End Namespace
