' Normalizes and checks a date typed into a TextBox. FormDataNew turns placeholder or empty text
' into "00.00.00" and reformats bare 8- or 6-digit entries as dd/mm/yyyy. It then passes any other
' result to CTRDATCON, which fills the shared Pmsg when IsDate rejects it. FormDataNew reads Pmsg
' afterwards to warn the user and colour the box.
Imports System.Drawing
Imports System.Text  ' permette aggiungere caratteri all'interno di una stringa con append
Imports System.Windows.Forms

Module Module1

    ''' <summary>
    ''' Empty means the last date checked was valid; both routines write it, so FormDataNew reads it
    ''' only after CTRDATCON returns.
    ''' </summary>
    Public Pmsg As String '  stringa per messaggio di errore

    Public Function FormDataNew(ByRef Xdata As TextBox) As String
        's ATTENZIONE la variabile XDATA deve essere di tipo TEXBOX per avere le proprieta piu efficaci

        Pmsg = ""
        Dim VarAppoggio As String = Xdata.Text
        Select Case VarAppoggio
            Case Is = "00/00/0000"
                Return "00.00.00"
            Case Is = "00/00/00"
                Return "00.00.00"
            Case Is = "00:00:00"
                Return "00.00.00"
            Case Is = "__/__/____"
                Return "00.00.00"
        End Select
        Dim retX As String = "00.00.00"
        If VarAppoggio.Trim = "" Then VarAppoggio = "00.00.00"
        If VarAppoggio.Trim = "0" Then VarAppoggio = "00.00.00"

        ' Only text starting with a digit is reformatted and validated; anything else returns
        ' "00.00.00" without touching the box colour.
        If (VarAppoggio.Substring(0, 1) >= "0") And (VarAppoggio.Substring(0, 1) <= "9") Then
            If VarAppoggio = "0.00.00" Then VarAppoggio = "00.00.00"
            If Not VarAppoggio.Substring(2, 1) = "/" And Not VarAppoggio.Substring(2, 1) = "/" And Not VarAppoggio.Substring(2, 1) = "." And Not VarAppoggio.Substring(2, 1) = "." Then

                ' Example: "31122024" becomes "31/12/2024".
                If Len(VarAppoggio) = 8 Then
                    retX = VarAppoggio.Substring(0, 2) + "/" + VarAppoggio.Substring(2, 2) + "/" + VarAppoggio.Substring(4, 4)
                    GoTo usciX
                ElseIf Len(VarAppoggio) = 6 Then
                    ' Six digits get the year prefixed with 20: "311224" becomes "31/12/2024".
                    retX = VarAppoggio.Substring(0, 2) + "/" + VarAppoggio.Substring(2, 2) + "/20" + VarAppoggio.Substring(4, 2)
                    GoTo usciX
                End If
            End If

            ' And binds tighter than Or, so either two slashes or two dots at positions 2 and 5
            ' are accepted.
            If VarAppoggio.Substring(2, 1) = "/" And VarAppoggio.Substring(5, 1) = "/" Or VarAppoggio.Substring(2, 1) = "." And VarAppoggio.Substring(5, 1) = "." Then
                retX = VarAppoggio

            End If
usciX:
            ' "00.00.00" stands for no date and is not validated.
            If retX <> "00.00.00" Then
                CTRDATCON(retX)
            End If

            If Pmsg <> "" Then
                MsgBox(Pmsg, MsgBoxStyle.OkOnly)
                Xdata.Focus()
                Xdata.BackColor = Color.LightCoral
                ' On failure the box keeps focus and receives the empty input mask.
                Return "__/__/____"
            Else
                Xdata.ResetBackColor()
                Return retX
            End If
        End If
        Return retX
    End Function

    Sub CTRDATCON(ByRef CTRDATA As String)

        On Error GoTo ERRO_CONVERSIO
        Pmsg = ""
        If Not IsDate(CTRDATA) Then Pmsg = "ATTENZIONE DATA  ERRATA"
        Exit Sub
ERRO_CONVERSIO:

        ' Error 13 is a type mismatch during conversion.
        Select Case Err.Number
            Case 13 '  conversione data numerica
                Pmsg = "ATTENZIONE DATA  ERRATA"
                Resume Next

        End Select
        Resume Next

    End Sub
End Module
