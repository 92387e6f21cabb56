''' <summary>
''' Maintains the TABELLE0F records that belong to the table type in Vtipo. It lists them in a grid
''' and edits one record at a time through the form fields. Clicking a grid row puts that row's key
''' into Vkey and loads the record through LeggiCampi. Saving and deleting build the two-part key
''' (Ttipo, Tkey) into the shared Kcampo/Kvalore arrays, pass it to SQLScriviTabella or SQLCancella,
''' and then reload the grid. The lookup button opens a FRicerca dialog over DB1, and that dialog's
''' CambiaProperty event writes the chosen values back into the key and description fields.
''' </summary>
Public Class FTABELLE

    Private WithEvents MyRicerca As MyRicerca.FRicerca


    ''' <summary>
    ''' Each target control is overwritten only by a returned value that is not blank after
    ''' trimming. For example, the strings "A1", "Pagamento" and "  " update the first two targets
    ''' and leave the third unchanged.
    ''' </summary>
    Private Sub fRicerca_RiceveParametri(ByVal sender As Object, ByVal e As MyRicerca.PassaParametri) Handles MyRicerca.CambiaProperty
        If e.ValoreStringa.Trim <> "" Then
            e.ValoreNomeCampo.Text = e.ValoreStringa
        End If
        If e.ValoreStringa2.Trim <> "" Then
            e.ValoreNomeCampo2.Text = e.ValoreStringa2
        End If
        If e.ValoreStringa3.Trim <> "" Then
            e.ValoreNomeCampo3.Text = e.ValoreStringa3
        End If

    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Columns must exist before loading, because CaricaDataGridView1 addresses cells by column
        ' name.
        Call ConfiguraDataGridView1()
        Call CaricaDataGridView1()

    End Sub

    Public Sub ControllaCampi()

        '* Controlli di congruita'


        Vkey.Text = NoNULL(Vkey.Text, "A")
        ' Both fields go through NoNULL with "A" before saving; the result of that normalisation
        ' is decided by NoNULL.
        Vdescrizione.Text = NoNULL(Vdescrizione.Text, "A")


    End Sub
    ''' <summary>
    ''' Vtipo is not cleared, so the form stays on the same table type after a reset.
    ''' </summary>
    Public Sub SbiancaCampi()

        Vkey.Text = ""
        Vdescrizione.Text = ""
        Vend1.Checked = False
        Vend2.Checked = False
        Vend3.Checked = False
        Vend4.Checked = False
        Vend5.Checked = False
        Vend6.Checked = False
        Vend7.Checked = False
        Vend8.Checked = False
        Vend9.Checked = False
        Vend10.Checked = False
        Vend11.Checked = False
        Vend12.Checked = False
        Vend13.Checked = False
        Vend14.Checked = False
        Vend15.Checked = False
        Vend16.Checked = False
        Vend17.Checked = False
        Vend18.Checked = False
        Vend19.Checked = False
        Vend20.Checked = False

    End Sub


    Public Sub LeggiCampi()

        ' Kcampo and Kvalore are not declared in this class, and the read, write and delete
        ' routines each overwrite them. Single quotes are doubled, so O'Neil becomes 'O''Neil'.
        Kcampo(0) = "Ttipo"
        Kvalore(0) = "'" & Replace(Vtipo.Text, "'", "''") & "'"
        Kcampo(1) = "Tkey"
        Kvalore(1) = "'" & Replace(Vkey.Text, "'", "''") & "'"
        Call SQLLeggi("TABELLE0F", Kcampo, Kvalore, 1, "SI", 0)

    End Sub
    Public Sub RegistraCampi()

        ' Runs first so the text fields are normalised before they are written.
        Call ControllaCampi()

        Kcampo(0) = "Ttipo"
        Kvalore(0) = "'" & Replace(Vtipo.Text, "'", "''") & "'"
        Kcampo(1) = "Tkey"
        Kvalore(1) = "'" & Replace(Vkey.Text, "'", "''") & "'"

        Call SQLScriviTabella("TABELLE0F", Kcampo, Kvalore, 1)

    End Sub


    Public Sub CancellaCampi()

        Dim Messaggio, Titolo, Risposta, StileMessaggio As String

        Titolo = "MESSAGGIO"
        Messaggio = " VUOI VERAMENTE CANCELLARE ?"
        ' DefaultButton2 makes No the default, so pressing Enter cancels the deletion.
        StileMessaggio = MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Exclamation
        Risposta = MsgBox(Messaggio, StileMessaggio, Titolo)

        ' Answering No leaves before the key arrays are touched, so nothing is deleted.
        If Risposta = vbNo Then
            Exit Sub
        End If

        Kcampo(0) = "Ttipo"
        Kvalore(0) = "'" & Replace(Vtipo.Text, "'", "''") & "'"
        Kcampo(1) = "Tkey"
        Kvalore(1) = "'" & Replace(Vkey.Text, "'", "''") & "'"
        Call SQLCancella("TABELLE0F", Kcampo, Kvalore, 1)
    End Sub


    Public Sub ConfiguraDataGridView1()

        Dim DataGridViewCellStyle1 As DataGridViewCellStyle

        DataGridViewCellStyle1 = New DataGridViewCellStyle()

        With DataGridViewCellStyle1
            .BackColor = System.Drawing.Color.FloralWhite
            .ForeColor = System.Drawing.Color.Black
        End With

        DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridView1.Rows.Clear()

        ' These column names are what CaricaDataGridView1 and the CellClick handler use to find
        ' cells, so a rename must be matched there.
        AddTextBoxColumn(DataGridView1, "SFkey", "Causale ", True, 70, "S")
        AddTextBoxColumn(DataGridView1, "SFdescrizione", "Descrizione ", True, 300, "S")

        AddTextBoxColumn(DataGridView1, "SFMese", "Mese", True, 70, "S")
        AddTextBoxColumn(DataGridView1, "SFSettimana", "Settimana", True, 70, "S")
        AddTextBoxColumn(DataGridView1, "SFOra", "Ora", True, 70, "S")
        AddTextBoxColumn(DataGridView1, "SFCategoria", "Categoria", True, 70, "S")
        AddTextBoxColumn(DataGridView1, "SFDeposito", "Deposito", True, 70, "S")


    End Sub

    Public Sub CaricaDataGridView1()

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim SQL As String
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle
        Dim RecordsetTEMP As New ADODB.Recordset

        DataGridViewCellStyle1 = New DataGridViewCellStyle()
        Dim WPagamentoRiga As Integer

        With DataGridViewCellStyle1
            .BackColor = System.Drawing.Color.Salmon
            .ForeColor = System.Drawing.Color.Black
        End With


        ' Clearing first keeps the counter in step with row indexes: it starts at -1, so the first
        ' record lands in row 0, the second in row 1, and so on.
        DataGridView1.Rows.Clear()

        SQL = "SELECT TABELLE0F.* FROM TABELLE0F"
        ' Only rows whose Ttipo equals the current Vtipo are listed, sorted by Tkey.
        SQL = SQL & " Where Ttipo =  '" & Replace(Vtipo.Text, "'", "''") & "'"
        SQL = SQL & " Order By Tkey"

        WPagamentoRiga = -1
        ' In ADO, 1 is a keyset cursor and 3 is optimistic locking.
        RecordsetTEMP.Open(SQL, DB2, 1, 3)

        Do While Not RecordsetTEMP.EOF

            WPagamentoRiga = WPagamentoRiga + 1
            DataGridView1.Rows.Add()

            DataGridView1.Rows(WPagamentoRiga).Cells("SFkey").Value = RecordsetTEMP.Fields("Tkey").Value
            DataGridView1.Rows(WPagamentoRiga).Cells("SFdescrizione").Value = RecordsetTEMP.Fields("Tdescrizione").Value

            ' Tcampo1 to Tcampo5 feed the Mese, Settimana, Ora, Categoria and Deposito columns in
            ' that order.
            DataGridView1.Rows(WPagamentoRiga).Cells("SFMese").Value = RecordsetTEMP.Fields("Tcampo1").Value
            DataGridView1.Rows(WPagamentoRiga).Cells("SFSettimana").Value = RecordsetTEMP.Fields("Tcampo2").Value
            DataGridView1.Rows(WPagamentoRiga).Cells("SFOra").Value = RecordsetTEMP.Fields("Tcampo3").Value
            DataGridView1.Rows(WPagamentoRiga).Cells("SFCategoria").Value = RecordsetTEMP.Fields("Tcampo4").Value
            DataGridView1.Rows(WPagamentoRiga).Cells("SFDeposito").Value = RecordsetTEMP.Fields("Tcampo5").Value


            RecordsetTEMP.MoveNext()
        Loop

        RecordsetTEMP.Close()

        System.Windows.Forms.Cursor.Current = Cursors.Arrow
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        Dim indice, indicer As Integer
        indice = e.ColumnIndex
        indicer = e.RowIndex
        ' Clicking a column header gives a RowIndex of -1.
        If indicer < 0 Then
            Exit Sub
        End If

        ' The key is taken from the SFkey cell of the clicked row, whichever column was clicked.
        Vkey.Text = DataGridView1.Rows(indicer).Cells("SFkey").Value
        Call LeggiCampi()

    End Sub

    Private Sub BFINE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BFINE.Click
        Me.Close()


    End Sub

    Private Sub BREGISTRA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BREGISTRA.Click
        Call RegistraCampi()
        ' Reloads the grid so a newly saved key shows up in it.
        Call CaricaDataGridView1()
    End Sub

    Private Sub BCANCELLA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCANCELLA.Click
        Call CancellaCampi()
        ' The fields are cleared and the grid reloaded whether or not the user confirmed the
        ' deletion.
        Call SbiancaCampi()
        Call CaricaDataGridView1()
    End Sub

    Private Sub Bnuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bnuovo.Click
        Call SbiancaCampi()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        Dim Stringa_Sql As String

        Stringa_Sql = "SELECT IdCausale, DescCausale "
        Stringa_Sql = Stringa_Sql & " FROM TabellaMovCausali "
        Stringa_Sql = Stringa_Sql & " Order by IdCausale"

        ' A new dialog is created on each click. Assigning it to the WithEvents field routes its
        ' CambiaProperty event to fRicerca_RiceveParametri.
        MyRicerca = New MyRicerca.FRicerca

        MyRicerca.VstringaSql = Stringa_Sql
        MyRicerca.VnomeCampo = Vkey
        MyRicerca.VnomeCampo2 = Vdescrizione

        MyRicerca.VConnection = DB1
        MyRicerca.Vparametri = "Marca 1,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        ' ShowDialog blocks until the dialog closes, so any values it returns have been applied
        ' before it is disposed.
        MyRicerca.Dispose()
    End Sub
End Class
