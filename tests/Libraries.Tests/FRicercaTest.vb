Imports Xunit
Imports MyRicerca

' MyRicerca's lookup dialog as GESCADENZE's FScadenze opens it on SCADENZIARIO0F (a number, dates and text columns).
Public Class FRicercaTest
    ''' <summary>
    ''' The third row belongs to CANTIERI and the query's MacroGruppo filter keeps it out. The
    ''' second row has a NULL Fcantiere.
    ''' </summary>
    Private ReadOnly Db As ADODB.Connection = TestDb.Connect("Dati.mdb",
        "INSERT INTO SCADENZIARIO0F (NrScadenza, FdataScadenza, FTipoScadenza, Fdescrizione, Fcliente, Fcantiere, FDATACHIUSURA, MacroGruppo) VALUES " &
        "(10, '2024-03-15 00:00:00', 'TASSE', 'Bollo auto', 'ROSSI', 'C1', '1899-12-30 00:00:00', 'GENERALE'), " &
        "(2, '2024-01-31 00:00:00', 'AFFITTO', 'Ufficio', 'BIANCHI', NULL, '1899-12-30 00:00:00', 'GENERALE'), " &
        "(3, '2024-02-01 00:00:00', 'TASSE', 'Altro gruppo', 'VERDI', 'C2', '1899-12-30 00:00:00', 'CANTIERI')")
    ''' <summary>
    ''' These are the boxes handed to the dialog as targets; the choice event hands them back
    ''' unchanged.
    ''' </summary>
    Private ReadOnly Numero As New TextBox, Data As New TextBox

    ''' <summary>
    ''' Vparametri holds seven header-and-letter pairs followed by seven column widths, one per
    ''' selected column.
    ''' </summary>
    Private Function Ricerca() As FRicerca
        Return New FRicerca With {
            .VstringaSql = "SELECT SCADENZIARIO0F.NrScadenza, SCADENZIARIO0F.FdataScadenza, SCADENZIARIO0F.FTipoScadenza, SCADENZIARIO0F.Fdescrizione, SCADENZIARIO0F.Fcliente, SCADENZIARIO0F.Fcantiere, SCADENZIARIO0F.FDATACHIUSURA  FROM SCADENZIARIO0F  Where SCADENZIARIO0F.MacroGruppo = 'GENERALE'   Order By NrScadenza",
            .VnomeCampo = Numero, .VnomeCampo2 = Data, .VConnection = Db,
            .Vparametri = "Scadenza Numero,D,Data Scadenza,C,Tipo,S,Descrizione,S,Cliente,S,Cantiere ,S,Data Chiusura ,C,100,100,100,300,200,200,100"}
    End Function

    <Fact>
    Public Sub ListsTheQueryRowsUnderTheGivenHeaders()
        Dim f = Ricerca()
        Dialog.Run(f, Sub()
                          ' The title is "Ricerca " followed by the first header.
                          Assert.Equal("Ricerca Scadenza Numero", f.Text)
                          Assert.Equal({"Scadenza Numero", "Data Scadenza", "Tipo", "Descrizione", "Cliente", "Cantiere ", "Data Chiusura "}, Headers(f.ListView1))
                          ' The query orders by number, so 2 comes before 10 numerically.
                          Assert.Equal({"2", "10"}, Texts(f.ListView1))
                          ' The date is shown as dd/MM/yyyy, the NULL Fcantiere as an empty cell,
                          ' and the 1899-12-30 closing date as "00:00:00".
                          Assert.Equal({"2", "31/01/2024", "AFFITTO", "Ufficio", "BIANCHI", "", "00:00:00"}, Cells(f.ListView1.Items(0)))
                      End Sub)
    End Sub

    <Fact>
    Public Sub HeaderClickSortsAndClickingAgainReverses()
        Dim f = Ricerca()
        Dialog.Run(f, Sub()
                          ' Column 2 is Tipo: AFFITTO sorts before TASSE, so 2 stays first.
                          Raise(f.ListView1, "ColumnClick", New ColumnClickEventArgs(2))
                          Assert.Equal({"2", "10"}, Texts(f.ListView1))
                          ' A second click on the same header reverses the order.
                          Raise(f.ListView1, "ColumnClick", New ColumnClickEventArgs(2))
                          Assert.Equal({"10", "2"}, Texts(f.ListView1))
                      End Sub)
    End Sub

    <Theory>
    <InlineData("DoubleClick")>
    <InlineData("Enter")>
    Public Sub ChoosingARowHandsItBackAndCloses(how As String)
        Dim f = Ricerca()
        Dim got As PassaParametri = Nothing
        AddHandler f.CambiaProperty, Sub(s, e) got = e
        Dialog.Run(f, Sub()
                          ' Items(1) is deadline 10.
                          f.ListView1.Items(1).Selected = True
                          If how = "Enter" Then Raise(f.ListView1, "KeyDown", New KeyEventArgs(Keys.Enter)) Else Raise(f.ListView1, "DoubleClick", EventArgs.Empty)
                          Assert.False(f.Visible)
                      End Sub)
        Assert.Same(Numero, got.ValoreNomeCampo)
        Assert.Same(Data, got.ValoreNomeCampo2)
        ' The first column and the date come back as shown, and ValoreStringa3 is empty.
        Assert.Equal({"10", "15/03/2024", ""}, {got.ValoreStringa, got.ValoreStringa2, got.ValoreStringa3})
    End Sub

    <Fact>
    Public Sub F1SearchesAgainWithTheSameQuery()
        Dim f = Ricerca()
        Dialog.Run(f, Sub()
                          Dim rs As New ADODB.Recordset
                          ' The row is added through the dialog's own connection while it is open,
                          ' with an ADODB keyset cursor and optimistic locking.
                          rs.Open("INSERT INTO SCADENZIARIO0F (NrScadenza, MacroGruppo) VALUES (5, 'GENERALE')", Db, 1, 3)
                          Dim bar = f.Controls.Find("ToolBar1", True).OfType(Of ToolBar).Single()
                          ' Buttons(1) on the toolbar reruns the stored query.
                          Raise(bar, "ButtonClick", New ToolBarButtonClickEventArgs(bar.Buttons(1)))
                          Assert.Equal({"2", "5", "10"}, Texts(f.ListView1))
                          ' The rerun shows the new row but keeps seven columns instead of adding
                          ' a second set of headers.
                          Assert.Equal(7, f.ListView1.Columns.Count)
                      End Sub)
    End Sub
End Class
