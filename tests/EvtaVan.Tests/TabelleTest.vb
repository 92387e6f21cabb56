Imports EvtaVan
Imports Xunit

' FTABELLE, opened by the panel's ButtTabelle: the TIPO MOVIMENTO table of EvtaVan.MDB (list, read,
' new, save, delete) and its causali lookup on the company database.
Public Class TabelleTest
    Inherits PanelForms

    Public Sub New()
        MyBase.New({"INSERT INTO TabellaMovCausali (IdCausale, DescCausale) VALUES (1, 'VENDITA'), (7, 'RESO DA CLIENTE')"},
                   "INSERT INTO TABELLE0F (Ttipo, Tkey, Tdescrizione, Tcampo1, Tcampo2, Tcampo3, Tcampo4, Tcampo5, Tcampo6, Tcampo7, Tcampo8, Tcampo9, Tcampo10) VALUES " &
                   "('TIPO MOVIMENTO', '1', 'VENDITE C/DDT', 'S', ' ', 'S', ' ', 'S', ' ', ' ', ' ', ' ', ' '), " &
                   "('TIPO MOVIMENTO', '2', 'VENDITE C/FATTURA', ' ', 'S', ' ', 'S', ' ', ' ', ' ', ' ', ' ', ' '), " &
                   "('TIPO DOCUMENTO', 'OC', 'ORDINE CLIENTE', ' ', ' ', ' ', ' ', ' ', ' ', ' ', ' ', ' ', ' ')")
    End Sub

    ''' <summary>
    ''' Raising Click on the panel's ButtTabelle opens the form, and Single fails the test unless
    ''' exactly one FTABELLE is open afterwards.
    ''' </summary>
    Private Function Tabelle() As FTABELLE
        Raise(ControlPanel.ButtTabelle, "Click")
        Return Application.OpenForms.OfType(Of FTABELLE).Single()
    End Function

    ''' <summary>
    ''' Shows key, description and the five check boxes as S or -, so key 2, with only Vend2 and
    ''' Vend4 checked, reads "2|VENDITE C/FATTURA|-S-S-".
    ''' </summary>
    Private Shared Function Shown(f As FTABELLE) As String
        Return f.Vkey.Text & "|" & f.Vdescrizione.Text & "|" & String.Concat({f.Vend1, f.Vend2, f.Vend3, f.Vend4, f.Vend5}.Select(Function(c) If(c.Checked, "S", "-")))
    End Function

    ''' <summary>
    ''' Reads the TIPO MOVIMENTO rows from the table itself through DB2, ordered by key, so saves
    ''' and deletes are checked in the data and not only on screen.
    ''' </summary>
    Private Shared Function Types() As String()
        Return Rows(DB2, "SELECT Tkey, Tdescrizione, Tcampo1, Tcampo2, Tcampo3, Tcampo4, Tcampo5 FROM TABELLE0F WHERE Ttipo = 'TIPO MOVIMENTO' ORDER BY Tkey")
    End Function

    <Fact>
    Public Sub ListsTheMovementTypesReadsTheClickedOneAndClears()
        Dim f = Tabelle()
        ' Only the two TIPO MOVIMENTO rows are listed, with blank flags kept as spaces; the TIPO
        ' DOCUMENTO row seeded beside them is left out.
        Assert.Equal({"1|VENDITE C/DDT|S| |S| |S", "2|VENDITE C/FATTURA| |S| |S| "}, Grid(f.DataGridView1))
        ' The arguments are column 1 and row 1, so this is the second row, key 2.
        Raise(f.DataGridView1, "CellClick", New DataGridViewCellEventArgs(1, 1))
        ' Its Tcampo1 to Tcampo5 values ' ', 'S', ' ', 'S', ' ' map onto Vend1 to Vend5.
        Assert.Equal("2|VENDITE C/FATTURA|-S-S-", Shown(f))
        Raise(f.Bnuovo, "Click")
        Assert.Equal("||-----", Shown(f))
        Raise(f.BFINE, "Click")
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub SavesANewTypeAndChangesAnExistingOne()
        Dim f = Tabelle()
        f.Vkey.Text = "3"
        f.Vdescrizione.Text = "CORRISPETTIVI"
        f.Vend4.Checked = True
        Raise(f.BREGISTRA, "Click")
        ' Row 0 is key 1; loading it checks Vend1, Vend3 and Vend5, and checking Vend2 as well
        ' makes its Tcampo2 'S' on save.
        Raise(f.DataGridView1, "CellClick", New DataGridViewCellEventArgs(0, 0))
        f.Vend2.Checked = True
        Raise(f.BREGISTRA, "Click")
        Assert.Equal({"1|VENDITE C/DDT|S|S|S| |S", "2|VENDITE C/FATTURA| |S| |S| ", "3|CORRISPETTIVI| | | |S| "}, Types())
        Assert.Equal(3, f.DataGridView1.Rows.Count)
        ' After the edit, keys 1 and 2 are the ones with Tcampo2 set, and key 3 is not; the
        ' expected list holds exactly 1 and 2.
        Assert.Equal("(1,2)", TipiCausaliAbilitate("VENDUTOSETTIMANA"))
    End Sub

    <Fact>
    Public Sub DeletesTheShownTypeOnlyWhenConfirmed()
        Dim f = Tabelle()
        Raise(f.DataGridView1, "CellClick", New DataGridViewCellEventArgs(0, 0))
        OnDialog(Sub() Raise(f.BCANCELLA, "Click"), Sub(d) Press(d, "No"))
        Assert.Equal(2, Types().Length)
        ' The row is clicked again so that key 1 is the shown type for the confirmed delete.
        Raise(f.DataGridView1, "CellClick", New DataGridViewCellEventArgs(0, 0))
        OnDialog(Sub() Raise(f.BCANCELLA, "Click"), Sub(d) Press(d, "Yes"))
        Assert.Equal({"2|VENDITE C/FATTURA| |S| |S| "}, Types())
        Assert.Equal({"2|VENDITE C/FATTURA| |S| |S| "}, Grid(f.DataGridView1))
        Assert.Equal("", f.Vkey.Text)
    End Sub

    <Fact>
    Public Sub CausaliLookupFillsCodeAndDescription()
        Dim f = Tabelle()
        Dim listed As String() = Nothing
        ' The dialog is answered by picking the row at index 1; listed receives the header texts
        ' with their widths, then the rows.
        OnDialog(Sub() Raise(f.Button9, "Click"), Sub(d) listed = Pick(d, 1))
        Assert.Equal({"Marca 1:100", "Descrizione:400", "1|VENDITA", "7|RESO DA CLIENTE"}, listed)
        ' Choosing causale 7 fills both the key and the description.
        Assert.Equal("7|RESO DA CLIENTE", f.Vkey.Text & "|" & f.Vdescrizione.Text)
    End Sub
End Class
