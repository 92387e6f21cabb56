Imports Xunit
Imports MyRicercaArticoli

' MyRicercaArticoli's article lookup as EvtaVan's FormVenditeClasse opens it: a code box and the articles database.
Public Class FricercaArticoliTest
    ''' <summary>
    ''' AB2 is inserted before AB1 so that sorted output can be told apart from insertion order. XAB
    ''' has NULL category, macro and supplier codes.
    ''' </summary>
    Private ReadOnly Db As ADODB.Connection = TestDb.Connect("Dati.mdb",
        "INSERT INTO [ARTICOLI MAGAZZINO] ([cod articolo], [nome articolo], [cod categoria], CodCat_2, [cod fornitore]) VALUES " &
        "('AB2', 'Dado M6', 'MINU', 'FERR', 'F1'), ('AB1', 'Vite M6', 'MINU', 'FERR', 'F1'), ('XAB', 'Vite lunga', NULL, NULL, NULL)",
        "INSERT INTO [CATEGORIE MERCEOLOGICHE] ([cod categoria], descrizione) VALUES ('MINU', 'Minuteria')",
        "INSERT INTO [X TABELLA MACROCATEGORIE] (macrocategoria, DescMacro) VALUES ('FERR', 'Ferramenta')",
        "INSERT INTO FORNITORI ([cod fornitore], [rag sociale fornitore]) VALUES ('F1', 'Rossi srl')")
    Private ReadOnly Codice As New TextBox

    Private Function Ricerca() As FricercaArticoli
        ' The query is blank; rows come only from the filter boxes in these tests.
        Return New FricercaArticoli With {.VstringaSql = " ", .VnomeCampo = Codice, .VConnection = Db}
    End Function

    ' Enter in a filled filter box runs the search.
    Private Sub Cerca(box As TextBox, text As String)
        box.Text = text
        Raise(box, "KeyDown", New KeyEventArgs(Keys.Return))
    End Sub

    <Fact>
    Public Sub FiltersByCodePrefixUnderItsHeaders()
        Dim f = Ricerca()
        Dialog.Run(f, Sub()
                          ' The lowercase "ab" still matches AB1 and AB2 by prefix, while XAB,
                          ' with AB inside it, is not listed.
                          Cerca(f.VricArt, "ab")
                          Assert.Equal({"Articolo", "Descrizione", "Cod Categoria ", "Descrizione", "Cod Macro", "Descrizione", "Cod Fornitore ", "Descrizione "}, Headers(f.ListView1))
                          Assert.Equal({"AB1", "AB2"}, Texts(f.ListView1))
                          ' Each row joins the descriptions of its category, macro category and
                          ' supplier.
                          Assert.Equal({"AB1", "Vite M6", "MINU", "Minuteria", "FERR", "Ferramenta", "F1", "Rossi srl"}, Cells(f.ListView1.Items(0)))
                      End Sub)
    End Sub

    <Fact>
    Public Sub FiltersByAnyPartOfTheDescription()
        Dim f = Ricerca()
        Dialog.Run(f, Sub()
                          ' "vite" matches Vite M6 and Vite lunga anywhere in the name, and XAB is
                          ' listed even though its joined codes are NULL.
                          Cerca(f.VricDesc, "vite")
                          Assert.Equal({"AB1", "XAB"}, Texts(f.ListView1))
                      End Sub)
    End Sub

    <Fact>
    Public Sub HeaderClickSortsAndClickingAgainReverses()
        Dim f = Ricerca()
        Dialog.Run(f, Sub()
                          Cerca(f.VricArt, "AB")
                          ' Column 1 is the description: Dado sorts before Vite, so AB2 moves
                          ' first.
                          Raise(f.ListView1, "ColumnClick", New ColumnClickEventArgs(1))
                          Assert.Equal({"AB2", "AB1"}, Texts(f.ListView1))
                          Raise(f.ListView1, "ColumnClick", New ColumnClickEventArgs(1))
                          Assert.Equal({"AB1", "AB2"}, Texts(f.ListView1))
                      End Sub)
    End Sub

    <Theory>
    <InlineData("DoubleClick")>
    <InlineData("Enter")>
    Public Sub ChoosingARowHandsItsCodeBackAndCloses(how As String)
        Dim f = Ricerca()
        Dim got As PassaParametri = Nothing
        AddHandler f.CambiaProperty, Sub(s, e) got = e
        Dialog.Run(f, Sub()
                          Cerca(f.VricDesc, "vite")
                          ' The selection is cleared first, so XAB at Items(1) is the only chosen
                          ' row.
                          f.ListView1.SelectedItems.Clear()
                          f.ListView1.Items(1).Selected = True
                          If how = "Enter" Then Raise(f.ListView1, "KeyDown", New KeyEventArgs(Keys.Enter)) Else Raise(f.ListView1, "DoubleClick", EventArgs.Empty)
                          Assert.False(f.Visible)
                      End Sub)
        Assert.Same(Codice, got.ValoreNomeCampo)
        ' Only the article code is handed back, into the code box.
        Assert.Equal("XAB", got.ValoreStringa)
    End Sub
End Class
