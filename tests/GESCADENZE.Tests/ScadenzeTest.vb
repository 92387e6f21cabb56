Imports System.Globalization
Imports System.Reflection
Imports Xunit
Imports GESCADENZE

' The deadline jobs, opened from FMENU behind the licence check (module state as FMENU_Load sets it).
Public Class ScadenzeTest
    Inherits Server

    ''' <summary>
    ''' Today plus n days, as a midnight timestamp in invariant culture, so seeded due dates move
    ''' with the run date while the days to go stay fixed: Day(12) is always twelve days ahead.
    ''' </summary>
    Private Shared Function Day(n As Integer) As String
        Return Today.AddDays(n).ToString("yyyy-MM-dd 00:00:00", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Deadline 6 has a real closing date, and 0 is numbered zero; neither shows in the menu's open
    ''' list. The other rows carry 1899-12-30 as their closing date. The actions cover each filter
    ''' case: corrective or preventive, open or closed, March or February, and one with neither
    ''' flag.
    ''' </summary>
    Public Sub New()
        MyBase.New("INSERT INTO TABELLE0F (Ttipo, Tkey, Tdescrizione) VALUES ('GENERALE', '01', 'TASSE'), ('GENERALE', '02', 'AFFITTO'), " &
                   "('CANTIERE', '01', 'SICUREZZA'), ('ABILITAZIONI', 'ADMIN', 'AMMINISTRATORE')",
                   "INSERT INTO SCADENZIARIO0F (NrScadenza, FTipoScadenza, FdataScadenza, Fdescrizione, Fcliente, FDATACHIUSURA, " &
                   "Fcantiere, Fcommessa, FannoCommessa, FggAnticipo, MacroGruppo) VALUES " &
                   $"(3, 'TASSE', '{Day(12)}', 'Bollo auto', 'ROSSI', '1899-12-30 00:00:00', ' ', 0, 0, 5, 'GENERALE'), " &
                   $"(123456, 'SICUREZZA', '{Day(-3)}', 'Collaudo', 'VERDI', '1899-12-30 00:00:00', 'C1', 7, 2024, 2, 'CANTIERI'), " &
                   $"(5, 'AFFITTO', '{Day(0)}', 'Ufficio', 'BIANCHI', '1899-12-30 00:00:00', ' ', 0, 0, 0, 'GENERALE'), " &
                   $"(6, 'TASSE', '{Day(1)}', 'Chiusa', 'NERI', '2024-01-10 00:00:00', ' ', 0, 0, 0, 'GENERALE'), " &
                   $"(0, 'TASSE', '{Day(2)}', 'Numero zero', 'NERI', '1899-12-30 00:00:00', ' ', 0, 0, 0, 'GENERALE')",
                   "INSERT INTO AZCORR00F (FNAZIONE, FDATAAZIONE, FDESNC, FORIGINEDA, FORNUMERO, FORDATA, FCORRETTIVA, FPREVENTIVA, FDATACHIUSURA) VALUES " &
                   "(1, '2024-03-05 00:00:00', 'Correttiva aperta', 'RECLAMO', 11, '2024-03-01 00:00:00', 1, 0, '1899-12-30 00:00:00'), " &
                   "(2, '2024-03-20 00:00:00', 'Preventiva aperta', 'AUDIT', 12, '2024-03-18 00:00:00', 0, 1, '1899-12-30 00:00:00'), " &
                   "(3, '2024-03-10 00:00:00', 'Correttiva chiusa', 'RECLAMO', 13, '2024-03-09 00:00:00', 1, 0, '2024-04-02 00:00:00'), " &
                   "(4, '2024-02-10 00:00:00', 'Correttiva di febbraio', 'RECLAMO', 14, '2024-02-09 00:00:00', 1, 0, '1899-12-30 00:00:00'), " &
                   "(5, '2024-03-12 00:00:00', 'Senza tipo', 'AUDIT', 15, '2024-03-11 00:00:00', 0, 0, '1899-12-30 00:00:00')")
        ' FMENU is never shown, so its licence-time setup is done here instead.
        BehindTheLicence()
    End Sub

    ''' <summary>Clicks one of FMENU's buttons or menu items (FMENU itself is never shown: its Load ends the process).</summary>
    Private Function Menu(control As String) As Form
        ' Open forms are snapshotted first, so that the form the click opens is found by
        ' difference; Single fails if the click opens none or more than one.
        Dim before = Application.OpenForms.Cast(Of Form).ToList()
        ' The member is looked up by name among public and non-public instance properties, so
        ' InlineData can name a button or a menu item alike.
        Raise(GetType(FMENU).GetProperty(control, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Forms.FMENU), "Click")
        Return Application.OpenForms.Cast(Of Form).Except(before).Single()
    End Function

    Private Function Deadline(nr As Integer) As String()
        ' An empty array means the deadline is not in the table, which the Length checks rely on.
        Return Rows("SELECT NrScadenza, FTipoScadenza, FdataScadenza, Fdescrizione, Fcliente, FDATACHIUSURA, MacroGruppo FROM SCADENZIARIO0F WHERE NrScadenza = " & nr)
    End Function

    <Fact>
    Public Sub MenuListsTheOpenDeadlinesWithTheDaysToGo()
        Raise(Forms.FMENU.Button11, "Click")
        Dim items = Forms.FMENU.ListView1.Items.Cast(Of ListViewItem).ToArray()
        ' Rows are ordered by due date, and the second column is days from today. Deadline 6,
        ' which is closed, and deadline 0 are absent.
        Assert.Equal({
            New String() {Today.AddDays(-3).ToString("dd/MM/yyyy"), "-3", "SICUREZZA", "Collaudo", "VERDI", "123456", "CANTIERI"},
            New String() {Today.ToString("dd/MM/yyyy"), "0", "AFFITTO", "Ufficio", "BIANCHI", "5", "GENERALE"},
            New String() {Today.AddDays(12).ToString("dd/MM/yyyy"), "12", "TASSE", "Bollo auto", "ROSSI", "3", "GENERALE"}}, items.Select(AddressOf Cells))
        ' The days cell is coloured by the expected values: -3 is SkyBlue, 0 is Tomato and 12 is
        ' FloralWhite.
        Assert.Equal({Color.SkyBlue, Color.Tomato, Color.FloralWhite}, items.Select(Function(i) i.SubItems(1).BackColor))
    End Sub

    <Theory>
    <InlineData(3, "FScadenze", "Bollo auto", 12)>
    <InlineData(123456, "FScadCantieri", "Collaudo", -3)>
    Public Sub DoubleClickOnTheListOpensTheDeadlineInItsForm(nr As Integer, form As String, text As String, days As Integer)
        Raise(Forms.FMENU.Button11, "Click")
        Dim window = Forms.FMENU.ListView1.Handle ' selecting needs the list's window (FMENU stays unshown: its Load ends the process)
        ' SubItems(5) holds the deadline number.
        Forms.FMENU.ListView1.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(5).Text = CStr(nr)).Selected = True
        Raise(Forms.FMENU.ListView1, "DoubleClick")
        ' The group picks the form: GENERALE deadlines open in FScadenze, CANTIERI ones in
        ' FScadCantieri.
        Dim f = Application.OpenForms(form), c = Function(n As String) Member(f, n)
        Assert.Equal({CStr(nr), text, Today.AddDays(days).ToString("dd/MM/yyyy")}, {c("VNrScadenza").Text, c("Vdescrizione").Text, c("VdataScadenza").Text})
    End Sub

    <Theory>
    <InlineData("Button1", "GENERALE")>
    <InlineData("Button2", "CANTIERI")>
    Public Sub ANewDeadlineWithItalianDatesReadsBackTheSameAndSavesAgain(button As String, group As String)
        ' Button1 opens the GENERALE form and Button2 the CANTIERI one; each form's group lands in
        ' MacroGruppo.
        Dim f = Menu(button), c = Function(n As String) Member(f, n)
        Raise(c("BNUOVO"), "Click")
        ' Both groups share one table, so the proposed number is the highest one, 123456, plus
        ' one, whichever form is used.
        Assert.Equal("123457", c("VNrScadenza").Text)
        c("VdataScadenza").Text = "15/03/2025"
        c("Vdescrizione").Text = "Revisione"
        c("Vcliente").Text = "GIALLI"
        c("VTipoScadenza").Text = c("VTipoScadenza").Items(0)
        ' An empty result means the save raised no message box.
        Assert.Empty(Modal(Sub() Raise(c("BREGISTRA"), "Click")))
        ' The Italian date is stored as 2025-03-15 00:00:00, and the untouched closing date as
        ' 1899-12-30.
        Dim saved = {"123457|" & c("VTipoScadenza").Text & "|2025-03-15 00:00:00|Revisione|GIALLI|1899-12-30 00:00:00|" & group}
        Assert.Equal(saved, Deadline(123457))

        Raise(c("BNUOVO"), "Click")
        c("VNrScadenza").Text = "123457"
        ' Enter on the number box loads the deadline back from the table.
        Raise(c("VNrScadenza"), "KeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal({"15/03/2025", "Revisione", "GIALLI"}, {c("VdataScadenza").Text, c("Vdescrizione").Text, c("Vcliente").Text})
        Assert.Empty(Modal(Sub() Raise(c("BREGISTRA"), "Click")))
        ' Saving the reloaded deadline again overwrites it in place: Deadline still returns one
        ' identical row.
        Assert.Equal(saved, Deadline(123457))
    End Sub

    <Theory>
    <InlineData("Button1", "3", "Bollo auto")>
    <InlineData("Button2", "123456", "Collaudo")>
    Public Sub LookupLoadsTheChosenDeadlineOfTheFormsGroup(button As String, nr As String, text As String)
        Dim f = Menu(button), c = Function(n As String) Member(f, n)
        Dim listed As String() = Nothing
        ' The answer callback drives the lookup dialog while it is shown modally.
        Modal(Sub() Raise(c("ButCerca"), "Click"), answer:=Sub(d)
                                                           Dim r = DirectCast(d, MyRicerca.FRicerca)
                                                           listed = r.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                                                           r.ListView1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = nr).Selected = True
                                                           Raise(r.ListView1, "DoubleClick")
                                                       End Sub)
        ' The GENERALE lookup lists all its numbers in order, including 0 and the closed 6; the
        ' CANTIERI one lists only 123456.
        Assert.Equal(If(nr = "3", {"0", "3", "5", "6"}, {"123456"}), listed)
        Assert.Equal({nr, text}, {c("VNrScadenza").Text, c("Vdescrizione").Text})
    End Sub

    <Theory>
    <InlineData("Button1", 3, DialogResult.Yes, 0)>
    <InlineData("Button1", 3, DialogResult.No, 1)>
    <InlineData("Button2", 123456, DialogResult.Yes, 0)>
    Public Sub DeleteRemovesTheDeadlineOnlyWhenConfirmed(button As String, nr As Integer, reply As DialogResult, left As Integer)
        Dim f = Menu(button), c = Function(n As String) Member(f, n)
        c("VNrScadenza").Text = CStr(nr)
        Raise(c("VNrScadenza"), "KeyDown", New KeyEventArgs(Keys.Enter))
        ' The confirmation text keeps its leading space; reply answers it, and left is the number
        ' of rows expected afterwards.
        Assert.Equal({" VUOI VERAMENTE CANCELLARE ?"}, Modal(Sub() Raise(c("BCANCELLA"), "Click"), reply))
        Assert.Equal(left, Deadline(nr).Length)
        ' The number box is cleared whether or not the delete went ahead.
        Assert.Equal("", c("VNrScadenza").Text)
    End Sub

    <Theory>
    <InlineData("Button1")>
    <InlineData("Button2")>
    Public Sub SavingWithoutANumberAsksForItAndSavesNothing(button As String)
        Dim f = Menu(button), c = Function(n As String) Member(f, n)
        c("Vdescrizione").Text = "Senza numero"
        Assert.Equal({"Attenzione Inserire Numero Di Scadenza"}, Modal(Sub() Raise(c("BREGISTRA"), "Click")))
        ' The five seeded deadlines are all that remain.
        Assert.Equal(5, Rows("SELECT * FROM SCADENZIARIO0F").Length)
    End Sub

    <Theory>
    <InlineData("Button1", 3)>
    <InlineData("Button2", 123456)>
    Public Sub AnImpossibleDateIsRefusedOnceAndTheNextSavesAreWritten(button As String, nr As Integer)
        Dim f = Menu(button), c = Function(n As String) Member(f, n)
        Dim before = Deadline(nr)
        c("VNrScadenza").Text = CStr(nr)
        Raise(c("VNrScadenza"), "KeyDown", New KeyEventArgs(Keys.Enter))
        ' February has no 31st, so this date cannot be read.
        c("VdataChiusura").Text = "31/02/2027"
        Assert.Equal({"ATTENZIONE DATA  ERRATA"}, Modal(Sub() Raise(c("BREGISTRA"), "Click")))
        Assert.Equal(before, Deadline(nr))
        ' The refused date does not stay behind, so this save raises no message and leaves the row
        ' as it was.
        Assert.Empty(Modal(Sub() Raise(c("BREGISTRA"), "Click"))) ' the closing date left blank
        Assert.Equal(before, Deadline(nr))
        c("VdataChiusura").Text = "10/01/2027"
        Assert.Empty(Modal(Sub() Raise(c("BREGISTRA"), "Click")))
        ' Field 5 is FDATACHIUSURA, now holding the typed date.
        Assert.Equal("2027-01-10 00:00:00", Deadline(nr).Single().Split("|"c)(5))
        Raise(Forms.FMENU.Button11, "Click")
        ' Closing the deadline drops it from the open list, leaving two of the three.
        Assert.Equal(2, Forms.FMENU.ListView1.Items.Count)
    End Sub

    <Theory>
    <InlineData("TabellaScadenzeGeneraliToolStripMenuItem", "GENERALE", "01 02")>
    <InlineData("GestioneTabellaUtentiToolStripMenuItem", "ABILITAZIONI", "ADMIN")>
    Public Sub TablesListSaveReadAndDeleteRowsOfTheirKind(item As String, kind As String, keys As String)
        Dim f = Menu(item), c = Function(n As String) Member(f, n)
        Dim listed = Function() String.Join(" ", CType(c("ListView1"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        ' VKEY shows which kind of TABELLE0F row the form edits.
        Assert.Equal(kind, c("VKEY").Text)
        Assert.Equal(keys, listed())

        c("VCodice").Text = "NEW"
        c("Vdescr").Text = "Nuova voce"
        c("Vcampo1").Text = "avviso"
        Raise(c("BREGISTRA"), "Click")
        ' The saved row takes its Ttipo from the form's kind.
        Assert.Equal({kind & "|NEW|Nuova voce|avviso"}, Rows("SELECT Ttipo, Tkey, Tdescrizione, Tcampo1 FROM TABELLE0F WHERE Tkey = 'NEW'"))
        Assert.Equal(keys & " NEW", listed())
        ' Saving clears the description box and adds the key to the list.
        Assert.Equal("", c("Vdescr").Text)

        CType(c("ListView1"), ListView).Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "NEW").Selected = True
        ' Click with a selected item loads that row back into the boxes.
        Raise(c("ListView1"), "Click")
        Assert.Equal({"NEW", "Nuova voce", "avviso"}, {c("VCodice").Text, c("Vdescr").Text, c("Vcampo1").Text})

        ' Whatever box the delete raises is answered by Modal; the row is then gone, and the list
        ' is back to the seeded keys.
        Modal(Sub() Raise(c("BCANCELLA"), "Click"))
        Assert.Empty(Rows("SELECT * FROM TABELLE0F WHERE Tkey = 'NEW'"))
        Assert.Equal(keys, listed())
    End Sub

    <Fact>
    Public Sub CalendarHoldsOneAppointmentPerOpenDeadline()
        Menu("Button7")
        Dim a = Forms.Fcalendario.CAL.Appointments
        ' There is one appointment per open deadline, in date order, with the number padded to six
        ' digits: 5 becomes 000005.
        Assert.Equal({"Collaudo Nr. 123456 Tipo CANTIERI", "Ufficio Nr. 000005 Tipo GENERALE", "Bollo auto Nr. 000003 Tipo GENERALE"}, a.Select(Function(x) x.Text))
        Assert.Equal({Today.AddDays(-3), Today, Today.AddDays(12)}, a.Select(Function(x) x.Start))
    End Sub

    <Fact>
    Public Sub ClickingAnAppointmentShowsItsDeadlineAndDoubleClickOpensIt()
        Menu("Button7")
        With Forms.Fcalendario
            .CAL.CurrentView = ComponentGo.Calendars.CalendarView.MonthlyView
            .CAL.FirstDateTime = Today.AddDays(-3)
            ' If the font is 13 pixels high, line is 15 and the click lands at y = 22, halfway
            ' down the row under the first day's header.
            Dim m = .CAL.MonthlyCalendar, line = m.Font.Height + 2 ' the first cell's first appointment row
            ' The view starts at the Collaudo day, so the first cell's first appointment is
            ' deadline 123456.
            Raise(m, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 10, line + line \ 2, 0))
            Assert.Equal({"Collaudo", "SICUREZZA"}, {.Vdescrizione.Text, .Vtiposcadenza.Text})
            ' Double-clicking opens the appointment's deadline in the form of its group.
            Raise(m, "DoubleClick")
        End With
        Assert.Equal("123456", DirectCast(Application.OpenForms("FScadCantieri"), FScadCantieri).VNrScadenza.Text)
    End Sub

    ' Stampa previews PrintDocument1 (the print button of Mono's preview dialog prints nothing); printed, the document
    ' goes to the default printer.
    <Fact>
    Public Sub PrintingPrintsTheShownDaysAWeekToAPage()
        Menu("Button7")
        With Forms.Fcalendario
            .CAL.CurrentView = ComponentGo.Calendars.CalendarView.WeeklyView
            Assert.Equal({5}, Printed(AddressOf .PrintDocument1.Print)) ' the 35 visible days, a week to a page
            Assert.Equal(.CAL.FirstDateTime.Date.AddDays(35), .CAL.MaxDate)
        End With
    End Sub

    <Fact>
    Public Sub ActionsQueryListsTheMatchingActions()
        ' The filters ask for open corrective actions dated in March 2024. That leaves only action
        ' 1: 2 is preventive, 3 is closed and 4 falls in February.
        Dim f = DirectCast(Menu("Button8"), FINTScadenze)
        f.Vcorrettiva.Checked = True
        f.Raperte.Checked = True
        f.VDATAAZIONE.Text = "01/03/2024"
        f.VDATAAZIONE2.Text = "31/03/2024"
        Raise(f.Bcerca, "Click")
        ' The 1899-12-30 closing date is shown as "00:00:00".
        Assert.Equal({New String() {"Correttiva", "1", "05/03/2024", "Correttiva aperta", "RECLAMO", "11", "01/03/2024", "00:00:00"}}, f.ListView1.Items.Cast(Of ListViewItem).Select(AddressOf Cells))
        f.Vcorrettiva.Checked = False ' every type: action 5 has neither flag
        Raise(f.Bcerca, "Click")
        ' Without the corrective filter, all open March actions are listed; action 5's type text
        ' is empty, and 3 stays out because it is closed.
        Assert.Equal({"Correttiva 1", "Preventiva 2", " 5"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(1).Text))
    End Sub
End Class
