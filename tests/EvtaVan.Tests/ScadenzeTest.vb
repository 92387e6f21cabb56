Imports EvtaVan
Imports Xunit

' FormSCADENZE, the open deadlines of SCADENZIARIO0F (EvtaVan.MDB) with the days to their due date, and
' its button that starts the deadlines program of the server folder.
Public Class ScadenzeTest
    Inherits PanelForms

    Public Sub New()
        ' The deadline rows go to the panel file, dated relative to today so the days-to-due
        ' values hold on any run date. Rows 1 to 5 share the 1899-12-30 closing date. Row 6 has a
        ' real closing date (yesterday) and must not be listed.
        MyBase.New({"INSERT INTO SCADENZE0F (BCLIFOR, BCODICECLIENTE, BDDATAFATTURA, BIMPORTOSCADENZA, IMPORTOPAGATO) VALUES ('C', 5, '2024-01-10 00:00:00', 100, 40)"},
                   "INSERT INTO SCADENZIARIO0F (NrScadenza, FTipoScadenza, FdataScadenza, Fdescrizione, Fcliente, FDATACHIUSURA, MacroGruppo) VALUES " &
                   "(1, 'TASSE', " & DueIn(8) & ", 'Bollo', 'ROSSI', '1899-12-30 00:00:00', 'GENERALE'), " &
                   "(2, 'AFFITTO', " & DueIn(-2) & ", 'Ufficio', 'BIANCHI', '1899-12-30 00:00:00', 'GENERALE'), " &
                   "(3, 'RATA', " & DueIn(0) & ", 'Mutuo', 'VERDI', '1899-12-30 00:00:00', 'CANTIERI'), " &
                   "(4, 'TASSE', " & DueIn(3) & ", 'IVA', 'ROSSI', '1899-12-30 00:00:00', 'GENERALE'), " &
                   "(5, 'VARIE', " & DueIn(20) & ", 'Revisione', 'NERI', '1899-12-30 00:00:00', 'GENERALE'), " &
                   "(6, 'TASSE', " & DueIn(1) & ", 'Chiusa', 'ROSSI', " & DueIn(-1) & ", 'GENERALE')")
    End Sub

    Private Shared Function DueIn(fromToday As Integer) As String
        ' Turns an offset from today into a quoted Jet date literal. For example, -2 gives the
        ' date two days ago at midnight.
        Return "'" & Today.AddDays(fromToday).ToString("yyyy-MM-dd") & " 00:00:00'"
    End Function

    <Fact>
    Public Sub ListsTheOpenDeadlinesWithDaysToDueAndTheirColours()
        Dim f = CType(Open("FormSCADENZE"), FormSCADENZE)
        Raise(f.BotCerca, "Click")
        Raise(f.Button3, "Click")
        ' The list is ordered by due date. After the date column come days to due, type,
        ' description, client, number and group. Subitem 1 is coloured by the days: -2 SkyBlue, 0
        ' Tomato, 3 Gold, 8 PaleGreen, 20 FloralWhite. Row 6, which is closed, is absent.
        Assert.Equal({"-2|AFFITTO|Ufficio|BIANCHI|2|GENERALE|SkyBlue", "0|RATA|Mutuo|VERDI|3|CANTIERI|Tomato", "3|TASSE|IVA|ROSSI|4|GENERALE|Gold",
                      "8|TASSE|Bollo|ROSSI|1|GENERALE|PaleGreen", "20|VARIE|Revisione|NERI|5|GENERALE|FloralWhite"},
                     f.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) String.Join("|", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) s.Text)) & "|" & r.SubItems(1).BackColor.Name))
        ' The first column holds the due date as dd/MM/yyyy.
        Assert.Equal(Today.AddDays(-2).ToString("dd/MM/yyyy"), f.ListView1.Items(0).Text)
        Raise(f.BotCerca, "Click")
        ' A range from today+1 to today+10 keeps number 4 (3 days) and number 1 (8 days).
        f.VDTADOC1.Text = Today.AddDays(1).ToString("dd/MM/yyyy")
        f.VDTADOC2.Text = Today.AddDays(10).ToString("dd/MM/yyyy")
        Raise(f.Button3, "Click")
        Assert.Equal({"4", "1"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(5).Text))
        ' The two range dates are saved as typed, in FPARAM1 and FPARAM2.
        Assert.Equal({f.VDTADOC1.Text & "|" & f.VDTADOC2.Text}, Saved("FormSCADENZE", "FPARAM1, FPARAM2"))
        Raise(f.BotCerca, "Click")
        ' With the start blank, everything up to the end date is listed, overdue row 2 included.
        ' Number 5, at 20 days, stays out.
        f.VDTADOC1.Text = ""
        Raise(f.Button3, "Click")
        Assert.Equal({"2", "3", "4", "1"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(5).Text))
    End Sub

    <Fact>
    Public Sub ManagementButtonStartsTheDeadlinesProgramOfTheServerFolderWithTheCompany()
        ' The deadlines program is copied into the server folder, where the button looks for it.
        Install("GESCADENZE")
        Dim f = CType(Open("FormSCADENZE"), FormSCADENZE)
        Raise(f.BotGestione, "Click")
        ' The program is started with the company code 01 as its only argument.
        Assert.Equal({"01"}, Started(ServerDir & "GeScadenze.exe"))
    End Sub

    <Fact>
    Public Sub OpeningTheDeadlinesLeavesTheOtherPanelsOnTheCompanyDatabase()
        ' FormVendutoDaIncassare is opened before FormSCADENZE. Its search must still read the
        ' company's SCADENZE0F, so January shows the single 100 invoice.
        Dim v = CType(Open("FormVendutoDaIncassare"), FormVendutoDaIncassare)
        Open("FormSCADENZE")
        Raise(v.BotCerca, "Click")
        v.VANNO.Text = "2024"
        Raise(v.Button5, "Click")
        Assert.Equal("100,00", v.VFattuarto1.Text)
    End Sub
End Class
