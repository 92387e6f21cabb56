Imports EvtaVan

' Test helper (not a stand-in): the test assembly's entry point, for the panel's update button, which ends the program
' and so runs in a process of its own. "mono EvtaVan.Tests.exe DIR" clicks ButtUpdate behind the licence (ServerDir DIR,
' company 01), answering its message; the button ends the process, so returning means it did not.
Module Processo
    Function Main(argomenti As String()) As Integer
        ServerDir = argomenti(0)
        Ditta = "01"
        Using ControlPanel As New FControlPanel
            Modal(Sub() Raise(ControlPanel.ButtUpdate, "Click"))
        End Using
        Return 1
    End Function
End Module
