Imports EvtaVan
Imports Xunit

' The panel's own jobs (FControlPanel). Form1_Load, which reads the saved position, lies behind the
' licence check; BCLOSE and ButtUpdate end the process with End: ButtUpdate is clicked in a process of its own.
Public Class PanelJobsTest
    Inherits PanelForms

    ' Panels as they save themselves (every FPARAM at least a blank): a transparent order chart searched on 2023
    ' and a sales-by-depot panel.
    Public Sub New()
        ' The company file is empty. Two CFGPANEL0F rows go to the panel file: FormChartOrdini at
        ' progress 4 with state 'T' and year 2023 in FPARAM5, and FormVenditeDeposito at progress
        ' 2 with state 'V'.
        MyBase.New({}, Row("FormChartOrdini", 4, "100, 120, 640, 420, 'T'", 5, "2023"), Row("FormVenditeDeposito", 2, "150, 160, 600, 450, 'V'"))
    End Sub

    ''' <summary>
    ''' Builds one CFGPANEL0F insert for user ADMIN. place gives FPOSX, FPOSY, FSIZEX, FSIZEY and
    ''' FSTATO. slots are pairs of FPARAM number and value, and every FPARAM left out is a quoted
    ''' blank.
    ''' </summary>
    Private Shared Function Row(application As String, progr As Integer, place As String, ParamArray slots As Object()) As String
        Dim p = Enumerable.Repeat("' '", 30).ToArray()
        For i = 0 To slots.Length - 1 Step 2
            ' FPARAM numbers start at 1 but the array starts at 0. For example, slot 5 writes
            ' p(4), which lands in FPARAM5.
            p(CInt(slots(i)) - 1) = "'" & CStr(slots(i + 1)) & "'"
        Next
        Return "INSERT INTO CFGPANEL0F (FUSER, FAPPLICAZ, FPROGR, FPOSX, FPOSY, FSIZEX, FSIZEY, FSTATO, " &
               String.Join(", ", Enumerable.Range(1, 30).Select(Function(i) "FPARAM" & i)) & ") VALUES ('ADMIN', '" & application & "', " & progr & ", " & place & ", " & String.Join(", ", p) & ")"
    End Function

    <Fact>
    Public Sub CloseSavesThePanelPlaceInTheMainRow()
        ControlPanel.Location = New Point(33, 44)
        ' Saving twice must leave a single MAIN row holding the later place, so a second save
        ' replaces the row and does not add one.
        ControlPanel.SalvaStato()
        ControlPanel.Location = New Point(50, 60)
        ControlPanel.SalvaStato()
        Assert.Equal({"ADMIN|1|50|60|" & ControlPanel.Width & "|" & ControlPanel.Height}, Saved("MAIN", "FUSER, FPROGR, FPOSX, FPOSY, FSIZEX, FSIZEY"))
    End Sub

    <Fact>
    Public Sub SeedsTheMovementTypesOnlyWhenThereAreNone()
        ' The constructor has already run this once. Running it again must still leave exactly the
        ' three seeded movement types.
        ControlPanel.AggiornaValoriStandardTabella()
        Assert.Equal({"1|VENDITE C/DDT|S|S|S|S|S", "2|VENDITE C/FATTURA|S|S|S|S|S", "3|CORRISPETTIVI CASSA|S|S|S|S|S"},
                     Rows(DB2, "SELECT Tkey, Tdescrizione, Tcampo1, Tcampo2, Tcampo3, Tcampo4, Tcampo5 FROM TABELLE0F WHERE Ttipo = 'TIPO MOVIMENTO' ORDER BY Tkey"))
        ' The enabled types come back as a parenthesised, comma-separated list.
        Assert.Equal("(1,2,3)", TipiCausaliAbilitate("VENDUTODEPOSITO"))
    End Sub

    <Fact>
    Public Sub RestoresEachSavedPanelWhereItWasWithItsSearch()
        ' Each saved row reopens its form. State 'T' gives opacity 0.5, shown as "0,5", and 'V'
        ' gives 1. FPARAM5 fills VANNO, and FPROGR 4 becomes Vprogr.
        ControlPanel.RipristinaPannello()
        Dim o = Application.OpenForms.OfType(Of FormChartOrdini).Single()
        Assert.Equal({"100|120", "640|420", "0,5", "2023", "4"}, {o.Location.X & "|" & o.Location.Y, o.Width & "|" & o.Height, o.Opacity.ToString(), o.VANNO.Text, o.Vprogr})
        Dim d = Application.OpenForms.OfType(Of FormVenditeDeposito).Single()
        Assert.Equal({"150|160", "1"}, {d.Location.X & "|" & d.Location.Y, d.Opacity.ToString()})
    End Sub

    <Fact>
    Public Sub UpdateStartsTheUpdaterOfTheServerFolderWithTheCompanyAndEndsThePanel()
        Install("GeUpdateSystem")
        ' The test assembly is run as its own process, because ButtUpdate ends the process.
        ' Processo.Main returns 1 if the click came back, so exit code 0 means the button ended
        ' the program.
        Using p = Process.Start(New ProcessStartInfo("mono", """" & GetType(PanelJobsTest).Assembly.Location & """ """ & ServerDir & """") With {.UseShellExecute = False})
            Assert.True(p.WaitForExit(60000))
            Assert.Equal(0, p.ExitCode)
        End Using
        ' The updater started from the server folder gets the company code 01 as its only
        ' argument.
        Assert.Equal({"01"}, Started(ServerDir & "GeUpdateSystem.exe"))
    End Sub

    <Fact>
    Public Sub MinusButtonMinimisesThePanel()
        Raise(ControlPanel.Bminus, "Click")
        Assert.Equal(FormWindowState.Minimized, ControlPanel.WindowState)
    End Sub

    <Fact>
    Public Sub DraggingMovesThePanelWithTheMouse()
        ' Reading Handle creates the window, which the drag needs.
        Dim window = ControlPanel.Handle ' its window exists, as once shown
        ControlPanel.Location = New Point(200, 300)
        ' Pressing at (10,10) and moving to (50,30) moves the panel by (40,20), from (200,300) to
        ' (240,320). The y value then loses the caption height and border height.
        Raise(ControlPanel, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        Raise(ControlPanel, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 50, 30, 0))
        Dim dragged = ControlPanel.Location
        Raise(ControlPanel, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 50, 30, 0))
        ' After MouseUp, a move with no button pressed must leave the panel where it is.
        Raise(ControlPanel, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 90, 90, 0))
        Assert.Equal(New Point(240, 320 - SystemInformation.CaptionHeight - SystemInformation.BorderSize.Height), dragged)
        Assert.Equal(dragged, ControlPanel.Location)
    End Sub
End Class
