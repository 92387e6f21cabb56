Imports System.Windows.Forms.DataVisualization.Charting
Imports Xunit

' The control panel opens its analysis forms behind the licence check, and the monthly and
' weekly sales analyses run on movements the test made.
Public Class PanelTest
    Inherits Panel

    Public Sub New()
        ' The company file holds articles A1 (category C1) and A2 (category C2), stock movements
        ' and receipts C1, C2 and C3. The panel file enables movement types 1 and 2 only. Type 4
        ' is blank and type 3 has no row. The C9 movements have no receipt.
        MyBase.New({"INSERT INTO [ARTICOLI MAGAZZINO] ([cod articolo], [cod fornitore], CodCat_1) VALUES ('A1', 'F01', 'C1'), ('A2', 'F01', 'C2')",
                    "INSERT INTO TabellaMovMag (DataMov, CausaleMov, CodArt, QtMov, PrIva, RifDoc) VALUES " &
                    "('2024-01-10 00:00:00', 1, 'A1', -2, 10, 'R1'), ('2024-03-05 00:00:00', 2, 'A1', -1, 30, 'R2'), " &
                    "('2024-03-06 00:00:00', 4, 'A1', -5, 100, 'R3'), ('2024-02-07 00:00:00', 1, 'A2', -1, 1000, 'R4'), " &
                    "('2023-03-01 00:00:00', 1, 'A1', -1, 7, 'R5'), ('2024-01-04 00:00:00', 3, 'A1', -1, 1, 'C1'), " &
                    "('2024-01-10 00:00:00', 3, 'A1', -1, 1, 'C2'), ('2024-02-01 00:00:00', 3, 'A1', -1, 1, 'C3'), " &
                    "('2024-01-20 00:00:00', 3, 'A1', -1, 1, 'C9'), ('2024-04-20 00:00:00', 3, 'A1', -1, 1, 'C9')",
                    "INSERT INTO MARCHE ([cod marca], marca) VALUES ('PR', 'PRADA'), ('GU', 'GUCCI')",
                    "INSERT INTO TCorrispettivi (RifDoc, Codcli, TotaleCorrispettivo) VALUES ('C1', 1, 100), ('C2', 1, 50), ('C3', 2, 20)"},
                   "INSERT INTO TABELLE0F (Ttipo, Tkey, Tdescrizione, Tcampo1, Tcampo2, Tcampo3, Tcampo4, Tcampo5, Tcampo6, Tcampo7, Tcampo8, Tcampo9, Tcampo10) VALUES " &
                   "('TIPO MOVIMENTO', '1', 'VENDITE C/DDT', 'S', 'S', 'S', 'S', 'S', ' ', ' ', ' ', ' ', ' '), " &
                   "('TIPO MOVIMENTO', '2', 'VENDITE C/FATTURA', 'S', 'S', 'S', 'S', 'S', ' ', ' ', ' ', ' ', ' '), " &
                   "('TIPO MOVIMENTO', '4', 'RESI', ' ', ' ', ' ', ' ', ' ', ' ', ' ', ' ', ' ', ' ')")
    End Sub

    Private Shared Function Values(chart As Object) As Double()
        ' Reads the first Y value of each point of the chart's "Series1".
        Return CType(chart, Chart).Series("Series1").Points.Cast(Of DataPoint).Select(Function(p) p.YValues(0)).ToArray()
    End Function

    <Fact>
    Public Sub ApriNuovaFormOpensEachAnalysisForm()
        ' Each entry names the application passed to ApriNuovaForm, then the form type expected.
        ' FormVendutoOrario opens FormCorrispettiviOrario.
        For Each entry In {"FormDocumenti FormDOCUMENTI", "FormChartVendite FormChartVendite", "FormChartOrdini FormChartOrdini",
                           "FormORDINIC FormORDINIC", "FormORDINIF FormORDINIF", "FormFatturatoMensile FormFatturatoMensile",
                           "FormVenditeMensile FormVenditeMensile", "FormVenditeDeposito FormVenditeDeposito",
                           "FormVenditeSettimana FormVenditeSettimana", "FormVendutoOrario FormCorrispettiviOrario",
                           "FormOrdinatoFornMensile FormOrdinatoFornMensile", "FormVenditeClasse FormVenditeClasse",
                           "FormVendutoDaIncassare FormVendutoDaIncassare", "FormAcquistatoDaPagare FormAcquistatoDaPagare",
                           "FormSCADENZE FormSCADENZE"}
            Dim names = entry.Split(" "c)
            Dim f As Form = Nothing
            Modal(Sub() f = Open(names(0)))
            Assert.Equal(names(1), f.GetType().Name)
            Assert.True(f.Visible, names(0))
        Next
    End Sub

    <Fact>
    Public Sub VendutoMeseSumsTheEnabledCausaliPerMonthAndSavesTheSearch()
        ' Slot 1 is the year (2024), 7 the comparison year (2023), 9 the category (C1) and 6 the
        ' chart type. January shows 20 (A1, type 1, -2 × 10) and March 30 (type 2, -1 × 30). The
        ' type-4 return, the type-3 rows and A2 in category C2 are left out. The 2023 March row
        ' gives 7.
        Dim f As Object = Open("FormVenditeMensile", 1, "2024", 7, "2023", 9, "C1", 6, "BAR3D")
        Assert.Equal({"20,00", ",00", "30,00", "50,00", "7,00", "7,00"}, {f.VOR1.Text, f.VOR2.Text, f.VOR3.Text, f.VORTOTALE.Text, f.VFA3.Text, f.VFATotale.Text})
        Assert.Equal({20.0, 0, 30, 0, 0, 0, 0, 0, 0, 0, 0, 0}, Values(Member(f, "Chart1")))
        ' FPARAM1, 6, 7 and 9 keep the year, chart type, comparison year and category from the
        ' opening slots.
        Assert.Equal({"2024|BAR3D|2023|C1"}, Saved("FormVenditeMensile", "FPARAM1, FPARAM6, FPARAM7, FPARAM9"))
        ' Button7 makes Chart2 visible, and it carries the same monthly values.
        Raise(Member(f, "Button7"), "Click")
        Assert.True(Member(f, "Chart2").Visible)
        Assert.Equal({20.0, 0, 30, 0, 0, 0, 0, 0, 0, 0, 0, 0}, Values(Member(f, "Chart2")))
    End Sub

    <Fact>
    Public Sub VendutoMeseLookupListsByTheTypedDescriptionAndFillsCodeAndDescription()
        Dim f = Open("FormVenditeMensile")
        ' The typed text is lowercase, yet GUCCI is the only brand listed, so the match ignores
        ' case and PRADA is left out.
        Member(f, "VdesMArca").Text = "guc"
        Dim listed As String() = Nothing
        Modal(Sub() Raise(Member(f, "Button9"), "Click"),
              answer:=Sub(d As Object)
                  Dim lv As ListView = d.ListView1
                  listed = lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                  lv.Items(0).Selected = True
                  Raise(lv, "DoubleClick")
              End Sub)
        Assert.Equal({"GU"}, listed)
        Assert.Equal({"GU", "GUCCI"}, {Member(f, "Vmarca").Text, Member(f, "VdesMArca").Text})
    End Sub

    <Fact>
    Public Sub VendutoSettimanaSumsTheTakingsPerWeekAndIsRestored()
        ' Year 2024, customers 1 to 1 and a line chart. Receipts C1 (100, 4 January) and C2 (50,
        ' 10 January) belong to customer 1 and fall in weeks 1 and 2. C3 is customer 2's, so the
        ' total is 150. The chart has 52 weekly points.
        Dim f As Object = Open("FormVenditeSettimana", 1, "2024", 4, "1", 5, "1", 6, "LINE")
        Assert.Equal("150,00", f.VORTOTALE.Text)
        Assert.Equal({100.0, 50.0}.Concat(Enumerable.Repeat(0.0, 50)), Values(Member(f, "Chart2")))
        ' Button6 moves the same weekly values onto Chart1.
        Raise(Member(f, "Button6"), "Click")
        Assert.Equal({100.0, 50.0}.Concat(Enumerable.Repeat(0.0, 50)), Values(Member(f, "Chart1")))
        ' Moving the form saves FPOSX and FPOSY at once. After Button6, FPARAM6 reads BAR3D rather
        ' than the LINE the form opened with.
        f.Location = New Point(30, 40)
        Assert.Equal({"30|40|2024|BAR3D"}, Saved("FormVenditeSettimana", "FPOSX, FPOSY, FPARAM1, FPARAM6"))

        ' The saved row reopens the form with its year, customer range and place, and the search
        ' runs again to reach 150,00.
        Dim restored As Object = Restore("FormVenditeSettimana")
        Assert.Equal({"2024", "1", "1", "150,00"}, {restored.VANNO.Text, Member(restored, "VCodCli1").Text, Member(restored, "VCodCli2").Text, restored.VORTOTALE.Text})
        Assert.Equal(New Point(30, 40), restored.Location)
    End Sub

    <Fact>
    Public Sub VendutoSettimanaByDateRangeRunsOverTheWeeksOfTheRange()
        ' Slots 14 and 15 are the start and end dates. The year 2024 is taken from them, and the
        ' chart has one point per week of the range: 100, 50 and 0 for the week with no receipt.
        Dim f As Object = Open("FormVenditeSettimana", 6, "LINE", 14, "01/01/2024", 15, "15/01/2024")
        Assert.Equal({"2024", "150,00"}, {f.VANNO.Text, f.VORTOTALE.Text})
        Assert.Equal({100.0, 50.0, 0}, Values(Member(f, "Chart2")))
    End Sub

    ' A start date alone runs to the last week, and one customer code counts that customer alone. C9 has no receipt.
    <Fact>
    Public Sub VendutoSettimanaFromAStartDateAloneForOneCustomer()
        ' Slot 4 alone means customer 2 only. From 8 January to the year's last week that is just
        ' receipt C3 of 20.
        Dim f As Object = Open("FormVenditeSettimana", 4, "2", 6, "LINE", 14, "08/01/2024")
        Assert.Equal({"2024", "20,00"}, {f.VANNO.Text, f.VORTOTALE.Text})
    End Sub

    ' The monthly routine likewise: from a start date alone to December, a month of C9 alone counting zero.
    <Fact>
    Public Sub VendutoSettimanaMonthlyFromAStartDateAloneRunsToDecember()
        Dim f = CType(Open("FormVenditeSettimana"), EvtaVan.FormVenditeSettimana)
        ' No customer codes are set, so every customer counts. January is 100 + 50 = 150, since C9
        ' has no receipt. February is 20, and March and April are 0, April holding only C9. The
        ' total is 170.
        f.Vdata1.Text = "01/01/2024"
        f.CaricaIstogramma("BAR3D")
        Assert.Equal({"150,00", "20,00", ",00", ",00", "170,00"}, {f.VOR1.Text, f.VOR2.Text, f.VOR3.Text, f.VOR4.Text, f.VORTOTALE.Text})
    End Sub
End Class
