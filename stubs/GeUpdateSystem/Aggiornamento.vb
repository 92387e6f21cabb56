' Stand-in for GeUpdateSystem.exe, the maker's updater: another program, not part of this suite, that the control
' panel's update button starts with the company code before it ends. It says that it was started for that company and
' that it stands in for the updater, and ends; no update is made.
Module Aggiornamento
    Sub Main(ByVal argomenti As String())
        Dim ditta = If(argomenti.Length > 0, argomenti(0), "")
        MsgBox("GeUpdateSystem avviato per la ditta " & ditta & "." & vbCrLf &
               "Questo programma sostituisce l'aggiornamento: nessun aggiornamento eseguito.", MsgBoxStyle.Information, "GeUpdateSystem")
    End Sub
End Module
