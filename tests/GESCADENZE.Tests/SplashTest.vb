Imports Xunit
Imports GESCADENZE

' The login splash (frmSplash, the main form), run from a server folder holding c:\GEstionale.INI up to
' the point where it would show FMENU (whose Load ends the process at the licence check).
Public Class SplashTest
    Inherits Server

    Public Sub New()
        MyBase.New("INSERT INTO DITTE0F (CODICEDITTA, DESCRDITTA, TIPODATABASE, PATHFILEMDB, USERSQL, PASSWORDSQL, SERVERSQL, PROVIDER, PORTA, DATABASE, DIRSTAMPE) " &
                   "VALUES (2, 'DITTA DUE', 'ACCESS', '', '', '', '', 'Microsoft.Jet.OLEDB.4.0', '', '', ''), (1, 'DITTA UNO', 'ACCESS', '', '', '', '', 'Microsoft.Jet.OLEDB.4.0', '', '', '')",
                   "INSERT INTO SNUMBER0F (SKEY, SNUMBER) VALUES ('A', 'OLD-KEY')",
                   "INSERT INTO TABELLE0F (Ttipo, Tkey, Tcampo1, Tcampo10) VALUES " &
                   "('ABILITAZIONI', 'ADMIN', 'admin', 'ADMIN'), ('ABILITAZIONI', 'MARIO', 'Segreta', ' '), ('UTENTI', 'ADMIN', ' ', ' ')")
        Rows("INSERT INTO SCADENZIARIO0F (NrScadenza) VALUES (7)", "Dati.mdb")
        Rows("UPDATE DITTE0F SET PATHFILEMDB = '" & Dir & "'")
        IO.File.WriteAllLines(Dir & "c:\GEstionale.INI", {Dir, "ADMIN", "01 DITTA UNO", Dir, Dir, Dir, Dir})
        Environment.CurrentDirectory = Dir
        Forms.frmSplash.Show()
    End Sub

    <Fact>
    Public Sub ShowsTheCompaniesTheMachineCodeAndTheStoredKey()
        With Forms.frmSplash
            Assert.Equal({"01 DITTA UNO", "02 DITTA DUE"}, .VsocietaCombo.Items.Cast(Of String))
            Assert.Equal("01 DITTA UNO", .VsocietaCombo.Text)
            Assert.Equal("ADMIN", .Vutente.Text)
            Assert.Matches("^-?[1-9][0-9]*$", .txtSoftwareCode.Text)
            Assert.Equal("OLD-KEY", .txtLiberationKey.Text)
        End With
    End Sub

    ' The password is compared without regard to case only for a user marked ADMIN.
    <Theory>
    <InlineData("ADMIN", "ADMIN", True)>
    <InlineData("ADMIN", "wrong", False)>
    <InlineData("MARIO", "Segreta", True)>
    <InlineData("MARIO", "segreta", False)>
    Public Sub LoginOpensTheCompanyDatabaseOnlyWithTheRightPassword(user As String, typed As String, accepted As Boolean)
        With Forms.frmSplash
            .Vutente.Text = user
            .Vpassw.Text = typed
            Dim said = Modal(Sub() Raise(.Command1, "Click"))
            Dim fading = .Timer1.Enabled
            If fading Then Raise(.Vpassw, "KeyDown", New KeyEventArgs(Keys.Return)) ' Enter again while it fades changes nothing
            .Timer1.Enabled = False ' its ticks fade to FMENU, whose Load ends the process at the licence check
            Assert.Equal(accepted, fading)
            If accepted Then
                Assert.Empty(said)
                Assert.Equal("MDB", TipoConnessione)
                Assert.Equal(8, UltimoNumero("SCADENZIARIO0F")) ' DB1 is open on the company's Dati.mdb
            Else
                Assert.Equal({"ATTENZIONE PASSWORD ERRATA"}, said)
            End If
        End With
    End Sub

    <Fact>
    Public Sub RegisteringStoresTheTypedKey()
        With Forms.frmSplash
            Raise(.Command4, "Click")
            Assert.True(.Picture3.Visible)
            .txtLiberationKey.Text = "NEW-KEY"
            Assert.Equal({"LA CHIAVE DI REGISTRAZIONE NON E' CORRETTA !! "}, Modal(Sub() Raise(.cmdSet, "Click")))
        End With
        Assert.Equal({"A|NEW-KEY"}, Rows("SELECT SKEY, SNUMBER FROM SNUMBER0F"))
    End Sub
End Class
