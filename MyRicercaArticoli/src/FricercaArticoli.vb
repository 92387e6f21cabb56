' Search form for warehouse articles. Ricerca turns the filter boxes into one SQL query, and
' DBCerca runs that query on DBR and fills ListView1 with up to 1000 rows. Picking a row by double
' click or Enter runs CercaSUB, which raises CambiaProperty with the article code and the TextBox
' held in XnomeCampo, then closes the form. VConnection must be set before any search, because DBR
' is the connection the recordset opens against. The toolbar and the filter boxes send keys
' through TastiComando, where F1 searches and Escape closes.
Imports ADODB
Imports System.Windows.Forms
Imports MyRicerca
Public Class FricercaArticoli

    ''' <summary>
    ''' CercaSUB raises this once per pick; handlers receive the chosen code paired with XnomeCampo.
    ''' </summary>
    Public Event CambiaProperty(ByVal sender As Object, ByVal e As PassaParametri)
    ''' <summary>
    ''' TextBox the caller wants filled; it is not written here but handed along inside the event
    ''' arguments.
    ''' </summary>
    Public XnomeCampo As TextBox
    Public XConnection As String
    Public XStringaSql As String
    ''' <summary>
    ''' Holds the supplier lookup form created on each Button1 click.
    ''' </summary>
    Private WithEvents MyRicerca As MyRicerca.FRicerca

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Code Generato da VB FORM Code Generator "
    Protected Overridable Sub OnCambiaProperty(ByVal e As PassaParametri)
    End Sub
#End Region

    Private Sub ToolBar1_ButtonClick(sender As System.Object, e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Mapping is by button position: index 0 acts as Escape and index 1 as F1, matching the
        ' images assigned in Load.
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 1
                TastiComando(Keys.F1)
            Case 0
                TastiComando(Keys.Escape)
        End Select
    End Sub
    ''' <summary>
    ''' Shared key dispatcher for the toolbar and every filter box; any key other than F1 or Escape
    ''' does nothing, so the handlers can pass every keystroke here.
    ''' </summary>
    Public Sub TastiComando(ByRef KeyCode As Integer)
        Select Case KeyCode
            Case Keys.F1
                Ricerca()
            Case Keys.Escape
                Close()
        End Select
    End Sub
    Public Sub Ricerca()

        Dim Sql As String = ""

        Sql = "SELECT [ARTICOLI MAGAZZINO].[cod articolo], "

        Sql = Sql + " [ARTICOLI MAGAZZINO].[nome articolo],"
        Sql = Sql + " [ARTICOLI MAGAZZINO].[cod categoria],"
        Sql = Sql + " [CATEGORIE MERCEOLOGICHE].descrizione,"
        Sql = Sql + " [ARTICOLI MAGAZZINO].CodCat_2,"
        Sql = Sql + " [X TABELLA MACROCATEGORIE].DescMacro,"

        Sql = Sql + " [ARTICOLI MAGAZZINO].[cod fornitore],"
        Sql = Sql + " [ARTICOLI MAGAZZINO].[cod marca],"
        Sql = Sql + " FORNITORI.[rag sociale fornitore]"

        ' Each earlier join is wrapped in parentheses so the five LEFT JOINs nest left to right;
        ' being LEFT joins, they keep articles with no matching brand, supplier or category and
        ' leave those columns null.
        Sql = Sql + " FROM (((([ARTICOLI MAGAZZINO] LEFT JOIN MARCHE ON [ARTICOLI MAGAZZINO].[cod marca] = MARCHE.[cod marca]) "
        Sql = Sql + " LEFT JOIN FORNITORI ON [ARTICOLI MAGAZZINO].[cod fornitore] = FORNITORI.[cod fornitore]) "
        Sql = Sql + " LEFT JOIN [CATEGORIE MERCEOLOGICHE] ON [ARTICOLI MAGAZZINO].[cod categoria] = [CATEGORIE MERCEOLOGICHE].[cod categoria])"
        Sql = Sql + " LEFT JOIN TabellaIperCategorie ON [ARTICOLI MAGAZZINO].CodCat_1 = TabellaIperCategorie.CodIperCategoria)"
        Sql = Sql + " LEFT JOIN [X TABELLA MACROCATEGORIE] ON [ARTICOLI MAGAZZINO].CodCat_2 = [X TABELLA MACROCATEGORIE].macrocategoria"
        ' Opens three parentheses but closes only two, leaving one open so the optional AND
        ' filters below land inside it; the closing one is added just before ORDER BY. With only
        ' VricArt = AB the clause ends WHERE ((([cod articolo])<> '') And (([cod articolo]) Like
        ' 'AB%')).
        Sql = Sql + " WHERE ((([ARTICOLI MAGAZZINO].[cod articolo])<> '')"



        ' Each filter applies only when its box is non-empty, and single quotes are doubled so a
        ' value like O'Neil stays inside the literal as 'O''Neil'. The article code matches as a
        ' prefix (AB finds AB10 and ABX), while the description filter below matches anywhere in
        ' the name.
        If VricArt.Text <> "" Then
            Sql = Sql & " And (([ARTICOLI MAGAZZINO].[cod articolo]) Like '" & Replace(VricArt.Text, "'", "''") & "%')"
        End If
        If VricDesc.Text <> "" Then
            Sql = Sql & " AND (([ARTICOLI MAGAZZINO].[nome articolo]) Like '%" & Replace(VricDesc.Text, "'", "''") & "%')"
        End If

        ' The remaining filters are exact matches on codes: VricClasse3 on cod categoria,
        ' VricClasse2 on CodCat_2, VricClasse1 on CodCat_1, VricCliente on the supplier code and
        ' VMarca on the brand.
        If VricClasse3.Text <> "" Then
            Sql = Sql & " AND (([ARTICOLI MAGAZZINO].[cod categoria])='" & Replace(VricClasse3.Text, "'", "''") & "')"
        End If

        If VricClasse2.Text <> "" Then
            Sql = Sql & " AND (([ARTICOLI MAGAZZINO].CodCat_2)='" & Replace(VricClasse2.Text, "'", "''") & "')"

        End If
        If VricClasse1.Text <> "" Then
            Sql = Sql & " AND (([ARTICOLI MAGAZZINO].CodCat_1)='" & Replace(VricClasse1.Text, "'", "''") & "')"

        End If

        If VricCliente.Text <> "" Then
            Sql = Sql & " AND (([ARTICOLI MAGAZZINO].[cod fornitore])='" & Replace(VricCliente.Text, "'", "''") & "')"
        End If
        If VMarca.Text <> "" Then
            Sql = Sql & " AND (([ARTICOLI MAGAZZINO].[cod marca])='" & Replace(VMarca.Text, "'", "''") & "')"
        End If

        Sql = Sql + ")"
        Sql = Sql + " Order by [ARTICOLI MAGAZZINO].[cod articolo]"
        ' Eight label/flag pairs followed by eight widths, in the same order as the SELECT columns
        ' that DBCerca reads back by name.
        DBCerca(Me, "Articolo", "S", "Descrizione", "S", "Cod Categoria ", "S", "Descrizione", "S", "Cod Macro", "D", "Descrizione", "C", "Cod Fornitore ", "S", "Descrizione ", "S", 150, 400, 100, 200, 100, 200, 100, 200, Sql)
    End Sub

    ''' <summary>
    ''' Rebuilds ListView1 from scratch. It clears the old columns and rows and adds one header per
    ''' Ln with width Cn and flag An. It then opens TDR on DBR with the given SQL and copies each
    ''' row across. Fields are fetched by name, so the SQL must return exactly these column names.
    ''' </summary>
    Public Sub DBCerca(ByVal Xform As Form, ByRef L1 As String, ByRef A1 As String, ByRef L2 As String, ByRef A2 As String, ByRef L3 As String, ByRef A3 As String, _
           ByRef L4 As String, ByRef A4 As String, ByRef L5 As String, ByRef A5 As String, ByRef L6 As String, ByRef A6 As String, ByRef L7 As String, _
           ByRef A7 As String, ByRef L8 As String, ByRef A8 As String, ByRef C1 As Integer, ByRef C2 As Integer, ByRef C3 As Integer, ByRef C4 As Integer, _
           ByRef C5 As Integer, ByRef C6 As Integer, ByRef C7 As Integer, ByRef C8 As Integer, ByRef StringaSql As String)
        Dim Nrec As Integer

        With Me
            .ListView1.Columns.Clear()
            .ListView1.Items.Clear()

            CaricaLVTestaRIC(ListView1, L1, C1, A1)
            CaricaLVTestaRIC(ListView1, L2, C2, A2)
            CaricaLVTestaRIC(ListView1, L3, C3, A3)
            CaricaLVTestaRIC(ListView1, L4, C4, A4)
            CaricaLVTestaRIC(ListView1, L5, C5, A5)
            CaricaLVTestaRIC(ListView1, L6, C6, A6)
            CaricaLVTestaRIC(ListView1, L7, C7, A7)
            CaricaLVTestaRIC(ListView1, L8, C8, A8)

            .ListView1.BorderStyle = BorderStyle.FixedSingle
            .ListView1.View = View.Details
            .ListView1.FullRowSelect = True
            .ListView1.GridLines = True

            Dim li As ListViewItem
            TDR.Open(StringaSql, DBR, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

            ' MoveFirst is skipped when EOF and BOF are both true, which is how an empty recordset
            ' shows itself; the loop then ends at once with no rows.
            If Not (TDR.EOF AndAlso TDR.BOF) Then TDR.MoveFirst()
            While TDR.EOF = False
                Nrec = Nrec + 1
                ' The counter rises before the test, so rows 1 to 1000 are added and reaching the
                ' 1001st ends the loop.
                If Nrec > 1000 Then Exit While
                ' NoDbNull with "A" turns null fields into empty strings, so no cell receives
                ' DBNull.
                li = .ListView1.Items.Add(NoDbNull(TDR.Fields("cod articolo").Value, "A"))
                li.SubItems.Add(NoDbNull(TDR.Fields("nome articolo").Value, "A"))
                li.SubItems.Add(NoDbNull(TDR.Fields("cod categoria").Value, "A"))
                li.SubItems.Add(NoDbNull(TDR.Fields("descrizione").Value, "A"))
                li.SubItems.Add(NoDbNull(TDR.Fields("CodCat_2").Value, "A"))
                li.SubItems.Add(NoDbNull(TDR.Fields("DescMacro").Value, "A"))
                li.SubItems.Add(NoDbNull(TDR.Fields("cod fornitore").Value, "A"))
                li.SubItems.Add(NoDbNull(TDR.Fields("rag sociale fornitore").Value, "A"))
                TDR.MoveNext()
            End While
            .Show()
            ' TDR is closed here so a later search can open the same object again.
            TDR.Close()
            ColoraListView(.ListView1, Color.FloralWhite, Color.AntiqueWhite)
        End With
        ' Selecting the first row lets Enter in the list pick it straight away through
        ' ListView1_KeyDown.
        If ListView1.Items.Count > 0 Then
            Me.ListView1.Focus()
            Me.ListView1.Items(0).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' Returns the first-column text, the article code, of the selected row. When no row is
    ''' selected it does nothing and the form stays open.
    ''' </summary>
    Public Sub CercaSUB()

        If ListView1.SelectedItems.Count = 0 Then Exit Sub

        Dim Vret As String
        Vret = ListView1.SelectedItems(0).Text
        RaiseEvent CambiaProperty(Me, New PassaParametri(XnomeCampo, Vret))
        Me.Close()
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As System.EventArgs) Handles ListView1.DoubleClick
        CercaSUB()
    End Sub


    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' Toggles the direction on every header click, whatever the column; a fresh list whose
        ' Sorting is None becomes Ascending first. Assigning a new comparer makes the list re-sort
        ' at once.
        If ListView1.Sorting = SortOrder.Ascending Then
            ListView1.Sorting = SortOrder.Descending
        Else
            ListView1.Sorting = SortOrder.Ascending
        End If
        ListView1.ListViewItemSorter = New ListViewItemComparer(e.Column, ListView1.Sorting)
    End Sub

    Private Sub ListView1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                CercaSUB()
        End Select
    End Sub


    ''' <summary>
    ''' Images are assigned by index at load, so toolbar buttons 0 and 1 get pictures 0 and 1 of
    ''' ImageList1.
    ''' </summary>
    Private Sub FricercaArticoli_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ToolBar1.ImageList = ImageList1
        ToolBar1.Buttons(0).ImageIndex = 0
        ToolBar1.Buttons(1).ImageIndex = 1

    End Sub


    ''' <summary>
    ''' Enter searches only if the box holds more than spaces, since Trim(" ") strips only spaces.
    ''' Every key then also goes through TastiComando, so F1 searches even with empty boxes and
    ''' Escape closes. The handlers below repeat this pattern for each filter box.
    ''' </summary>
    Private Sub VricArt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VricArt.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                If VricArt.Text.Trim(" ") <> "" Then
                    Ricerca()
                End If
        End Select
        TastiComando(e.KeyCode)
    End Sub
    Private Sub VricClasse1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VricClasse1.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                If VricClasse1.Text.Trim(" ") <> "" Then
                    Ricerca()
                End If
        End Select
        TastiComando(e.KeyCode)
    End Sub
    Private Sub VricClasse2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VricClasse2.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                If VricClasse2.Text.Trim(" ") <> "" Then
                    Ricerca()
                End If
        End Select
        TastiComando(e.KeyCode)
    End Sub
    Private Sub VricClasse3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VricClasse3.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                If VricClasse3.Text.Trim(" ") <> "" Then
                    Ricerca()
                End If
        End Select
        TastiComando(e.KeyCode)
    End Sub
    Private Sub VricClasse4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VricClasse4.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                If VricClasse4.Text.Trim(" ") <> "" Then
                    Ricerca()
                End If
        End Select
        TastiComando(e.KeyCode)
    End Sub
    Private Sub VricClasse5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VricClasse5.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                If VricClasse5.Text.Trim(" ") <> "" Then
                    Ricerca()
                End If
        End Select
        TastiComando(e.KeyCode)
    End Sub
    Private Sub VricCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VricCliente.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                If VricCliente.Text.Trim(" ") <> "" Then
                    Ricerca()
                End If
        End Select
        TastiComando(e.KeyCode)
    End Sub
    Private Sub VricDesc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VricDesc.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                If VricDesc.Text.Trim(" ") <> "" Then
                    Ricerca()
                End If
        End Select
        TastiComando(e.KeyCode)
    End Sub
    Private Sub VricDesc2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VricDesc2.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                If VricDesc2.Text.Trim(" ") <> "" Then
                    Ricerca()
                End If
        End Select
        TastiComando(e.KeyCode)
    End Sub
    ''' <summary>
    ''' Despite its name, this handler is wired to VMarca.
    ''' </summary>
    Private Sub VricParte_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VMarca.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                If VMarca.Text.Trim(" ") <> "" Then
                    Ricerca()
                End If
        End Select
        TastiComando(e.KeyCode)
    End Sub

    Private Sub FricercaArticoli_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
    End Sub

    ''' <summary>
    ''' Opens the supplier lookup filtered by the prefix typed in VricCliente, reusing DBR as its
    ''' connection and giving it VricCliente as its field. ShowDialog blocks until that form closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim StringaSQl As String = "Select Ccodice,CragSoc1,CragSoc2 From FORNITORI0F Where (Ccodice Like '" _
      & Replace(VricCliente.Text.Trim(" "), "'", "''") & "%' ) Order by Ccodice"
        MyRicerca = New MyRicerca.FRicerca()
        MyRicerca.VstringaSql = StringaSQl
        MyRicerca.VnomeCampo = VricCliente
        MyRicerca.VConnection = DBR
        ' Comma list of column labels with a flag each, followed by column widths, in the format
        ' FRicerca reads.
        MyRicerca.Vparametri = "Fornitore Ordini,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,S, ,S,80,300,300,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
    End Sub

    Public Property VnomeCampo() As TextBox
        Get
            Return XnomeCampo
        End Get
        Set(ByVal value As TextBox)
            XnomeCampo = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes DBR, the connection DBCerca opens TDR against, so it must be set before
    ''' Ricerca runs.
    ''' </summary>
    Public Property VConnection() As ADODB.Connection
        Get
            Return DBR
        End Get
        Set(ByVal value As ADODB.Connection)
            DBR = value
        End Set
    End Property
    Public Property VstringaSql() As String
        Get
            Return XStringaSql
        End Get
        Set(ByVal value As String)
            XStringaSql = value
        End Set
    End Property

End Class
