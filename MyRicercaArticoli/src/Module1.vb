' Turns a database field into display text, with the tipo code choosing what a null becomes and
' how the value is formatted.
Imports System.Windows.Forms
Imports ADODB
Module Module1
    Public Function NoDbNull(ByVal campo As Object, ByVal tipo As String) As String

        Select Case tipo
            Case "N"
                If IsDBNull(campo) Then
                    NoDbNull = "0"
                Else
                    NoDbNull = campo
                End If
            Case "D"
                If IsDBNull(campo) Then
                    NoDbNull = ""
                Else
                    ' Reorders text such as YYYY-MM-DD into DD/MM/YYYY by character position.
                    NoDbNull = Mid(campo, 9, 2) + "/" + Mid(campo, 6, 2) + "/" + Left(campo, 4)
                End If
            Case "A", "C"
                If IsDBNull(campo) Then
                    NoDbNull = ""
                Else
                    NoDbNull = campo
                End If
        End Select


    End Function
End Module
