Imports EvtaVan
Imports Xunit

' FormChartOrdini (customer orders per month, RIGORDC0F) and FormChartVendite (STATV00F per article).
Public Class GraficiTest
    Inherits PanelForms

    Public Sub New()
        ' The rows go to the company file only, since the panel list is empty. Customer 5 has 2024
        ' orders in January (100), March (250) and December (40). Customer 8's March order of 1000
        ' and customer 5's 2023 order of 7 are there to be left out. The sales rows give article
        ' A1 to customers 5, 6 and 9 and to 5 again in 2023, and article A2 to customer 5.
        MyBase.New({"INSERT INTO RIGORDC0F (BDnumeroInterno, BDANNO, BDtipoDocumento, BDdataDocumento, BDcodiceCliente, BDVALORE) VALUES " &
                    "(1, 2024, 'OC', '2024-01-15 00:00:00', 5, 100), (2, 2024, 'OC', '2024-03-10 00:00:00', 5, 250), (3, 2024, 'OC', '2024-12-05 00:00:00', 5, 40), " &
                    "(4, 2024, 'OC', '2024-03-11 00:00:00', 8, 1000), (5, 2023, 'OC', '2023-01-15 00:00:00', 5, 7)",
                    "INSERT INTO STATV00F (SANNO, ACODICE, CCODICE, Sval1, Sval2, Sval3, Sval4, Sval5, Sval6, Sval7, Sval8, Sval9, Sval10, Sval11, Sval12) VALUES " &
                    "(2024, 'A1', 5, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12), (2024, 'A1', 6, 10, 10, 10, 10, 10, 10, 10, 10, 10, 10, 10, 10), " &
                    "(2024, 'A1', 9, 500, 500, 500, 500, 500, 500, 500, 500, 500, 500, 500, 500), (2023, 'A1', 5, 9, 9, 9, 9, 9, 9, 9, 9, 9, 9, 9, 9), " &
                    "(2024, 'A2', 5, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100)",
                    "INSERT INTO ARTICOLI0F (Acodice, Adescrizione, ACodiceFornitore) VALUES ('A1', 'ARTICOLO UNO', 'F1'), ('A2', 'ARTICOLO DUE', 'F1')",
                    "INSERT INTO TABELLE0F (Ttipo, Tkey, Tdescrizione) VALUES ('TIPO DOCUMENTO', 'OC', 'ORDINE CLIENTE'), ('TIPO DOCUMENTO', 'OF', 'ORDINE FORNITORE')",
                    "INSERT INTO CLIENTI0F (Ccodice, CragSoc1, CragSoc2) VALUES ('5', 'ROSSI SPA', 'MILANO')"})
    End Sub

    <Fact>
    Public Sub ChartOrdiniChartsEachMonthOfTheCustomerOrders()
        Dim f = CType(Open("FormChartOrdini"), FormChartOrdini)
        Raise(f.BotCerca, "Click")
        f.VANNO.Text = "2024"
        f.VCodCli1.Text = "5" ' one customer code alone
        Raise(f.Button3, "Click")
        ' Only customer 5's 2024 orders appear: January 100, March 250 and December 40. Customer
        ' 8's 1000 and the 2023 order of 7 are filtered out, and months with no order plot zero.
        Assert.Equal({100.0, 0, 250, 0, 0, 0, 0, 0, 0, 0, 0, 40}, f.Super2d3dGraph1.Series(0).Cast(Of Double))
        ' A single typed customer code is saved as both bounds of the range (FPARAM13 and FPARAM14
        ' both 5).
        Assert.Equal({"2024|5|5"}, Saved("FormChartOrdini", "FPARAM5, FPARAM13, FPARAM14"))
    End Sub

    <Fact>
    Public Sub ChartOrdiniLooksUpTheDocumentType()
        Dim f = CType(Open("FormChartOrdini"), FormChartOrdini)
        Raise(f.BotCerca, "Click")
        Dim shown As String() = Nothing
        ' Button5 shows the document-type lookup. Pick index 1 double-clicks the OF row, so the
        ' code lands in VTipDoc1.
        OnDialog(Sub() Raise(f.Button5, "Click"), Sub(d) shown = Pick(d, 1))
        ' Column headers come first with their widths, then one row per TABELLE0F entry of type
        ' TIPO DOCUMENTO, code and description.
        Assert.Equal({"Tipo Documento:150", "Descrizione:300", "OC|ORDINE CLIENTE", "OF|ORDINE FORNITORE"}, shown)
        Assert.Equal("OF", f.VTipDoc1.Text)
    End Sub

    <Fact>
    Public Sub ChartVenditeChartsTheMonthsOfTheArticleSalesSummed()
        Dim f = CType(Open("FormChartVendite"), FormChartVendite)
        Raise(f.BotCerca, "Click")
        f.Vanno1.Text = "2024"
        f.VCodCli1.Text = "5"
        f.VCodCli2.Text = "6"
        f.CodParte1.Text = "A1"
        f.Codparte2.Text = "A2"
        Raise(f.Button5, "Click")
        ' Customers 5 to 6 and articles A1 to A2 are summed per month. For January that is 1 + 10
        ' + 100 = 111, and for December 12 + 10 + 100 = 122. Customer 9's 500 is outside the range
        ' and the 2023 row is another year.
        Assert.Equal({111.0, 112, 113, 114, 115, 116, 117, 118, 119, 120, 121, 122}, f.Super2d3dGraph1.Series(0).Cast(Of Double))
        Assert.Equal("Anno : 2024 Cliente : 5 a Cliente : 6 Articolo : A1 a Articolo : A2", f.Super2d3dGraph1.Title)
        ' The columns are saved in this order: year, first and last article, first and last
        ' customer.
        Assert.Equal({"2024|A1|A2|5|6"}, Saved("FormChartVendite", "FPARAM1, FPARAM3, FPARAM4, FPARAM5, FPARAM6"))
        ' BotCerca is clicked before the fields are changed, as before every search.
        Raise(f.BotCerca, "Click")
        ' With customer 9 alone and both articles still set, only its A1 row of 500 a month
        ' remains.
        f.VCodCli1.Text = "9" ' one client code alone
        f.VCodCli2.Text = ""
        Raise(f.Button5, "Click")
        Assert.Equal(Enumerable.Repeat(500.0, 12), f.Super2d3dGraph1.Series(0).Cast(Of Double))
    End Sub

    <Fact>
    Public Sub ChartVenditeLooksUpTheCustomer()
        Dim f = CType(Open("FormChartVendite"), FormChartVendite)
        Raise(f.BotCerca, "Click")
        Dim shown As String() = Nothing
        ' Button4 shows the customer lookup from CLIENTI0F. Pick index 0 double-clicks ROSSI SPA,
        ' whose code goes into VCodCli2.
        OnDialog(Sub() Raise(f.Button4, "Click"), Sub(d) shown = Pick(d, 0))
        Assert.Equal({"Codice Cliente S:150", "Ragione Sociale:400", "Ragione Sociale 2:400", "5|ROSSI SPA|MILANO"}, shown)
        Assert.Equal("5", f.VCodCli2.Text)
    End Sub
End Class
