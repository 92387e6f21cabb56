Imports EvtaVan
Imports Xunit

' FormVendutoDaIncassare and FormAcquistatoDaPagare, invoiced / collected / outstanding per month of a
' year from SCADENZE0F (customers 'C', suppliers 'F').
Public Class IncassiTest
    Inherits PanelForms

    Public Sub New()
        ' Customer ('C') rows and supplier ('F') rows share SCADENZE0F. Customer 9, the 2023 row
        ' and supplier 6's overpayment (20 invoiced, 30 paid) each test a filter or a sum.
        MyBase.New({"INSERT INTO SCADENZE0F (BCLIFOR, BCODICECLIENTE, BDDATAFATTURA, BIMPORTOSCADENZA, IMPORTOPAGATO) VALUES " &
                    "('C', 5, '2024-01-10 00:00:00', 100, 40), ('C', 6, '2024-01-20 00:00:00', 50, 50), ('C', 5, '2024-03-31 00:00:00', 200, 0), " &
                    "('C', 9, '2024-03-05 00:00:00', 70, 0), ('C', 5, '2023-01-10 00:00:00', 10, 0), " &
                    "('F', 5, '2024-02-01 00:00:00', 300, 100), ('F', 6, '2024-02-15 00:00:00', 20, 30)",
                    "INSERT INTO CLIENTI0F (Ccodice, CragSoc1, CragSoc2) VALUES ('5', 'ROSSI SPA', 'MILANO'), ('6', 'BIANCHI', 'ROMA')",
                    "INSERT INTO FORNITORI0F (Ccodice, CragSoc1, CragSoc2) VALUES ('5', 'FORNITORE UNO', 'TORINO')"})
    End Sub

    ''' <summary>
    ''' Reads month m's three boxes (invoiced, collected, outstanding) and joins their texts with
    ''' "|". For example, m = 2 reads VFattuarto2, Vincassato2 and VDAIncassare2. Find searches
    ''' nested controls, and Single requires exactly one match for each name.
    ''' </summary>
    Private Shared Function Month(f As Form, m As Integer) As String
        Return String.Join("|", {"VFattuarto", "Vincassato", "VDAIncassare"}.Select(Function(n) f.Controls.Find(n & m, True).Single().Text))
    End Function

    <Fact>
    Public Sub VendutoDaIncassareSumsEachMonthOfTheCustomers()
        ' A fresh connection that has not been opened, so the form has to work without a
        ' connection that another form set up.
        DBR2 = New ADODB.Connection ' as after the start, when no other panel has set it
        Dim f = CType(Open("FormVendutoDaIncassare"), FormVendutoDaIncassare)
        Raise(f.BotCerca, "Click")
        f.VANNO.Text = "2024"
        f.VCodCli1.Text = "5"
        f.VCodCli2.Text = "6"
        Raise(f.Button5, "Click")
        ' January covers customers 5 and 6: 100 + 50 = 150 invoiced, 40 + 50 = 90 collected, 60
        ' outstanding. February has only supplier rows, so it shows zeros, written ",00". In
        ' March, customer 9's 70 is outside 5..6, leaving 200.
        Assert.Equal({"150,00|90,00|60,00", ",00|,00|,00", "200,00|,00|200,00"}, {Month(f, 1), Month(f, 2), Month(f, 3)})
        ' The year's totals are 150 + 200 = 350 invoiced, 90 collected and 260 outstanding. The
        ' 2023 row of 10 is not counted.
        Assert.Equal({"350,00", "90,00", "260,00"}, {f.VFattuartoTOTALE.Text, f.VIncassatoTotale.Text, f.VDAFTotale.Text})
        ' The chart plots the invoiced amount of each month.
        Assert.Equal({150.0, 0, 200}, f.Super2d3dGraph1.Series(0).Cast(Of Double).Take(3))
        Assert.Equal({"2024|5|6"}, Saved("FormVendutoDaIncassare", "FPARAM1, FPARAM4, FPARAM5"))
        Raise(f.BotCerca, "Click")
        ' Customer 9 alone: January drops to zero and March keeps only its 70.
        f.VCodCli1.Text = "9" ' one customer code alone
        f.VCodCli2.Text = ""
        Raise(f.Button5, "Click")
        Assert.Equal({",00|,00|,00", "70,00|,00|70,00"}, {Month(f, 1), Month(f, 3)})
    End Sub

    <Fact>
    Public Sub VendutoDaIncassareLooksUpTheCustomer()
        Dim f = CType(Open("FormVendutoDaIncassare"), FormVendutoDaIncassare)
        Raise(f.BotCerca, "Click")
        Dim shown As String() = Nothing
        ' Button3 shows the customer lookup. Pick index 1 double-clicks BIANCHI, and its code 6
        ' fills VCodCli1.
        OnDialog(Sub() Raise(f.Button3, "Click"), Sub(d) shown = Pick(d, 1))
        Assert.Equal({"Codice Cliente S:150", "Ragione Sociale:400", "Ragione Sociale 2:400", "5|ROSSI SPA|MILANO", "6|BIANCHI|ROMA"}, shown)
        Assert.Equal("6", f.VCodCli1.Text)
    End Sub

    <Fact>
    Public Sub AcquistatoDaPagareSumsEachMonthOfTheSuppliers()
        Dim f = CType(Open("FormAcquistatoDaPagare"), FormAcquistatoDaPagare)
        Raise(f.BotCerca, "Click")
        f.VANNO.Text = "2024"
        Raise(f.Button5, "Click")
        ' With no supplier code, every 'F' row of 2024 counts. February has 300 + 20 = 320
        ' invoiced and 100 + 30 = 130 paid. The outstanding 190 is taken from the sums, so
        ' supplier 6's overpayment of 10 lowers it.
        Assert.Equal({",00|,00|,00", "320,00|130,00|190,00"}, {Month(f, 1), Month(f, 2)})
        Assert.Equal({"320,00", "130,00", "190,00"}, {f.VFattuartoTOTALE.Text, f.VIncassatoTotale.Text, f.VDAFTotale.Text})
        ' Only the year is saved when no supplier code is typed.
        Assert.Equal({"2024"}, Saved("FormAcquistatoDaPagare", "FPARAM1"))
        Raise(f.BotCerca, "Click")
        ' Supplier 5 alone leaves February at 300 invoiced, 100 paid and 200 due.
        f.VCodCli1.Text = "5" ' one supplier code alone
        Raise(f.Button5, "Click")
        Assert.Equal("300,00|100,00|200,00", Month(f, 2))
    End Sub

    <Fact>
    Public Sub AcquistatoDaPagareLooksUpTheSupplier()
        Dim f = CType(Open("FormAcquistatoDaPagare"), FormAcquistatoDaPagare)
        Raise(f.BotCerca, "Click")
        Dim shown As String() = Nothing
        ' Button4 lists FORNITORI0F with a supplier-code header, and the picked code fills
        ' VCodCli2.
        OnDialog(Sub() Raise(f.Button4, "Click"), Sub(d) shown = Pick(d, 0))
        Assert.Equal({"Codice Fornitore S:150", "Ragione Sociale:400", "Ragione Sociale 2:400", "5|FORNITORE UNO|TORINO"}, shown)
        Assert.Equal("5", f.VCodCli2.Text)
    End Sub
End Class
