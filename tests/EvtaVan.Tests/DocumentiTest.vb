Imports EvtaVan
Imports Xunit

' FormDOCUMENTI, FormORDINIC and FormORDINIF, the document and order grids ([Tabella Bolle], TESTORDC0F,
' TESTORDF0F) with their range searches and lookups.
Public Class DocumentiTest
    Inherits PanelForms

    Public Sub New()
        MyBase.New({"INSERT INTO [Tabella Bolle] ([numero bolla], [data bolla], [modello bolla], [cod cliente], BdescrizioneCliente, [Totale Bolla]) VALUES " &
                    "(1, '2024-02-01 00:00:00', 'BO', '005', 'ROSSI SPA', 120.5), (2, '2024-02-10 00:00:00', 'BO', '006', 'BIANCHI', 80), " &
                    "(3, '2024-05-01 00:00:00', 'BO', '005', 'ROSSI SPA', 10), (0, '2024-02-01 00:00:00', 'BO', '005', 'ROSSI SPA', 1), (4, '2024-06-01 00:00:00', 'FT', '007', 'VERDI', 5)",
                    "INSERT INTO TESTORDC0F (BNumeroInterno, Banno, BtipoDocumento, BdataDocumento, BcodiceCliente, BdescrizioneCliente, DataPrevistaConsegna, BNrVostroRif) VALUES " &
                    "(10, 2024, 'OC', '2024-03-01 00:00:00', '005', 'ROSSI SPA', '2024-04-15 00:00:00', 7), (11, 2024, 'OC', '2024-03-02 00:00:00', '006', 'BIANCHI', '2024-06-15 00:00:00', 8), " &
                    "(12, 2024, 'OX', '2024-03-03 00:00:00', '005', 'ROSSI SPA', '2024-04-20 00:00:00', 9)",
                    "INSERT INTO TESTORDF0F (BNumeroInterno, Banno, BtipoDocumento, BdataDocumento, BcodiceCliente, BdescrizioneCliente, DataPrevistaConsegna) VALUES " &
                    "(20, 2024, 'OF', '2024-01-05 00:00:00', 'F1', 'FORNITORE UNO', '2024-02-01 00:00:00'), (21, 2024, 'OF', '2024-07-05 00:00:00', 'F2', 'FORNITORE DUE', '2024-08-01 00:00:00'), " &
                    "(22, 2024, 'OF', '2024-01-06 00:00:00', 'F3', 'FORNITORE TRE', '2024-02-02 00:00:00')",
                    "INSERT INTO TABELLE0F (Ttipo, Tkey, Tdescrizione) VALUES ('TIPO DOCUMENTO', 'OC', 'ORDINE CLIENTE'), ('TIPO DOCUMENTO', 'OF', 'ORDINE FORNITORE')",
                    "INSERT INTO CLIENTI0F (Ccodice, CragSoc1, CragSoc2) VALUES ('005', 'ROSSI SPA', 'MILANO')",
                    "INSERT INTO TESTDOC0F (BNumeroInterno, Banno, BtipoDocumento, BdataDocumento, BdescrizioneCliente, BNrBolla, BDataBolla) VALUES " &
                    $"(1, {Today.Year}, 'BO', '{Today.Year}-03-02 00:00:00', 'ROSSI SPA', 31, '{Today.Year}-03-02 00:00:00'), (2, {Today.Year - 1}, 'BO', '{Today.Year - 1}-03-02 00:00:00', 'BIANCHI', 32, '{Today.Year - 1}-03-02 00:00:00')",
                    $"INSERT INTO RIGDOC0F (BDnumeroInterno, BDanno, BDtipoDocumento) VALUES (1, {Today.Year}, 'BO'), (1, {Today.Year}, 'BO'), (2, {Today.Year - 1}, 'BO')"})
    End Sub

    <Fact>
    Public Sub DocumentiListsTheDeliveryNotesInTheRanges()
        Dim f = CType(Open("FormDocumenti"), FormDOCUMENTI)
        Raise(f.BotCerca, "Click")
        f.VCodCli1.Text = "005"
        f.VCodCli2.Text = "005"
        f.VDTADOC1.Text = "01/01/2024"
        f.VDTADOC2.Text = "31/03/2024"
        Raise(f.Button3, "Click")
        Assert.Equal({"1|01/02/2024|BO|ROSSI SPA|120,5"}, Grid(f.DataGridView1))
        Assert.Equal({"01/01/2024|31/03/2024|005|005"}, Saved("FormDocumenti", "FPARAM5, FPARAM6, FPARAM7, FPARAM8"))
    End Sub

    ' An upper document date alone lists the documents up to that date; a lower customer code or type alone, that
    ' customer's or type's.
    <Theory>
    <InlineData("FormDocumenti", "VDTADOC2", "15/02/2024", "1 2")>
    <InlineData("FormORDINIC", "VDTADOC2", "02/03/2024", "10 11")>
    <InlineData("FormORDINIF", "VDTADOC2", "05/01/2024", "20")>
    <InlineData("FormDocumenti", "VCodCli1", "006", "2")>
    <InlineData("FormDocumenti", "VTipDoc1", "FT", "4")>
    <InlineData("FormORDINIC", "VCodCli1", "006", "11")>
    <InlineData("FormORDINIF", "VCodCli1", "F2", "21")>
    Public Sub OneBoundAloneListsTheDocumentsItBounds(application As String, box As String, value As String, numbers As String)
        Dim f = Open(application)
        Raise(Member(f, "BotCerca"), "Click")
        Member(f, box).Text = value
        Raise(Member(f, "Button3"), "Click")
        Assert.Equal(numbers, String.Join(" ", Grid(CType(Member(f, "DataGridView1"), DataGridView)).Select(Function(r) r.Split("|"c)(0))))
    End Sub

    <Fact>
    Public Sub AfterAWrongDateBlankDatesSearchWithoutAMessage()
        Dim f = CType(Open("FormDocumenti"), FormDOCUMENTI)
        Raise(f.BotCerca, "Click")
        f.VDTADOC1.Text = "30/02/2024"
        Assert.Equal({"ATTENZIONE DATA ' ERRATA"}, Modal(Sub() Raise(f.VDTADOC1, "Leave")))
        f.VCodCli1.Text = "006"
        f.VCodCli2.Text = "006"
        Assert.Empty(Modal(Sub()
                               Raise(f.Button3, "Click")
                               Raise(f.Button3, "Click")
                           End Sub))
        Assert.Equal({"00.00.00", "2|10/02/2024|BO|BIANCHI|80"}, {f.VDTADOC1.Text}.Concat(Grid(f.DataGridView1)))
    End Sub

    ' CaricaGriglia lists this year's delivery notes from TESTDOC0F, each once whatever its rows.
    <Fact>
    Public Sub CaricaGrigliaListsThisYearsDeliveryNotes()
        Dim f = CType(Open("FormDocumenti"), FormDOCUMENTI)
        f.CaricaGriglia()
        Assert.Equal({$"31|02/03/{Today.Year}|BO|ROSSI SPA"}, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Take(4).Select(Function(c) CStr(c.Value)))))
    End Sub

    <Fact>
    Public Sub DocumentiLooksUpTheCustomer()
        Dim f = CType(Open("FormDocumenti"), FormDOCUMENTI)
        Raise(f.BotCerca, "Click")
        Dim shown As String() = Nothing
        OnDialog(Sub() Raise(f.Command3, "Click"), Sub(d) shown = Pick(d, 0))
        Assert.Equal({"Codice Cliente S:150", "Ragione Sociale:400", "Ragione Sociale 2:400", "005|ROSSI SPA|MILANO"}, shown)
        Assert.Equal("005", f.VCodCli1.Text)
    End Sub

    <Fact>
    Public Sub OrdiniClientiListsTheOrdersInTheRanges()
        Dim f = CType(Open("FormORDINIC"), FormORDINIC)
        Raise(f.BotCerca, "Click")
        f.VTipDoc1.Text = "OC"
        f.VDataPrevistaConsegna1.Text = "01/04/2024"
        f.VDataPrevistaConsegna2.Text = "30/04/2024"
        Raise(f.Button3, "Click")
        Assert.Equal({"10|2024|OC|01/03/2024|ROSSI SPA"}, Grid(f.DataGridView1))
        Assert.Equal({"OC|OC|01/04/2024|30/04/2024"}, Saved("FormORDINIC", "FPARAM3, FPARAM4, FPARAM7, FPARAM8"))
    End Sub

    <Fact>
    Public Sub OrdiniClientiLooksUpTheDocumentType()
        Dim f = CType(Open("FormORDINIC"), FormORDINIC)
        Raise(f.BotCerca, "Click")
        Dim shown As String() = Nothing
        OnDialog(Sub() Raise(f.Button5, "Click"), Sub(d) shown = Pick(d, 0))
        Assert.Equal({"Tipo Documento:150", "Descrizione:300", "OC|ORDINE CLIENTE", "OF|ORDINE FORNITORE"}, shown)
        Assert.Equal("OC", f.VTipDoc1.Text)
    End Sub

    <Fact>
    Public Sub OrdiniClientiSearchButtonClosesTheBoxBackToTheFormSize()
        Dim f = CType(Open("FormORDINIC"), FormORDINIC)
        Dim size = f.Size
        Raise(f.BotCerca, "Click")
        Assert.Equal(New Size(840, 300), f.Size)
        Raise(f.BotCerca, "Click")
        Assert.Equal(size, f.Size)
        Assert.False(f.BoXRicerca.Visible)
    End Sub

    <Fact>
    Public Sub OrdiniFornitoriListsTheOrdersInTheRanges()
        Dim f = CType(Open("FormORDINIF"), FORMORDINIF)
        Raise(f.BotCerca, "Click")
        f.VDTADOC1.Text = "01/01/2024"
        f.VDTADOC2.Text = "31/01/2024"
        f.VnrDoc1.Text = "20"
        f.VnrDoc2.Text = "21"
        Raise(f.Button3, "Click")
        Assert.Equal({"20|2024|OF|05/01/2024|FORNITORE UNO"}, Grid(f.DataGridView1))
        Assert.Equal({"20|21|01/01/2024|31/01/2024"}, Saved("FormORDINIF", "FPARAM1, FPARAM2, FPARAM5, FPARAM6"))
    End Sub

    <Fact>
    Public Sub OrdiniFornitoriLooksUpTheDocumentType()
        Dim f = CType(Open("FormORDINIF"), FORMORDINIF)
        Raise(f.BotCerca, "Click")
        Dim shown As String() = Nothing
        OnDialog(Sub() Raise(f.Button4, "Click"), Sub(d) shown = Pick(d, 1))
        Assert.Equal({"Tipo Documento:150", "Descrizione:300", "OC|ORDINE CLIENTE", "OF|ORDINE FORNITORE"}, shown)
        Assert.Equal("OF", f.VTipDoc2.Text)
    End Sub
End Class
