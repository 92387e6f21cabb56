' Lists order headers from TESTORDF0F in a grid, filters them through a search panel of from/to
' boxes, and stores the window's position, size and transparency in CFGPANEL0F under the user,
' application and Progressivo key. CaricaGriglia loads the list unfiltered, and Compilasql builds
' a filtered query; both pass the SQL to CompilaGriglia, which rebuilds the columns and fills the
' rows from the shared DBR connection. Lookup buttons open an FRicerca dialog bound to a text box,
' and its CambiaProperty event copies the chosen values back into that box. SalvaWidth and
' SalvaHeight hold the size from before the panel opened, so they must be set, by opening the
' panel or through VSalvaWidth and VSalvaHeight, before Compilasql restores them. Moving or
' resizing the window saves its state, and closing it deletes the stored row.
Imports MyRicerca.FRicerca
Imports MyRicerca.PassaParametri
Imports ADODB
Public Class FormORDINIF

    Public XStringaSql As String
    Dim blnMoving As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    Dim blnClick As Boolean = False
    Dim XMouseDownX As Integer
    Dim XMouseDownY As Integer
    Dim Xresize As Boolean = False
    ''' <summary>
    ''' Declared WithEvents so that fRicerca_RiceveParametri receives CambiaProperty from whichever
    ''' FRicerca each lookup button has just assigned here.
    ''' </summary>
    Private WithEvents MyRicerca As MyRicerca.FRicerca
    ''' <summary>
    ''' Third part of the CFGPANEL0F key, after the user and the application text; it is set through
    ''' Vprogr.
    ''' </summary>
    Public Progressivo As Integer
    ''' <summary>
    ''' True while the opacity is 0.5; SalvaStato stores it as "T", and "V" when false.
    ''' </summary>
    Public Trasparente As Boolean
    ''' <summary>
    ''' Size of the form from just before the search panel opened, restored when the panel closes or
    ''' a search runs.
    ''' </summary>
    Dim SalvaWidth As Integer
    Dim SalvaHeight As Integer
    ''' <summary>
    ''' Copies each returned string into its target control only when it is not blank, so a dialog
    ''' that returns only a code leaves the second and third fields as they were.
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
    ''' <summary>
    ''' Sorts by client, year, type and internal number, the same order Compilasql uses, so filtered
    ''' and unfiltered lists line up alike.
    ''' </summary>
    Public Sub CaricaGriglia()

        Dim StringaSql As String

        StringaSql = "SELECT TESTORDF0F.* FROM TESTORDF0F  "
        StringaSql = StringaSql & " ORDER BY TESTORDF0F.BcodiceCliente, TESTORDF0F.Banno, TESTORDF0F.BtipoDocumento, TESTORDF0F.BNumeroInterno"
        CompilaGriglia(StringaSql)

    End Sub

    ''' <summary>
    ''' Rebuilds the columns before clearing the rows, so any SELECT that returns the five
    ''' B-prefixed fields can be shown. Riga starts at -1 and is raised before each Add, so it
    ''' always indexes the row just added; three records fill rows 0, 1 and 2.
    ''' </summary>
    Public Sub CompilaGriglia(ByVal StringaSql As String)

        Dim RR As ADODB.Recordset
        RR = New ADODB.Recordset
        Call ConfiguraDataGridView()
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        DataGridView1.Rows.Clear()
        Dim Riga As Integer = -1

        ' Runs on the shared DBR connection, which must already be open, for example through
        ' VConnection.
        RR.Open(StringaSql, DBR, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        ' On an empty result both EOF and BOF are true, so MoveFirst is skipped, the loop never
        ' runs, and the grid keeps its columns with no rows.
        If RR.EOF = False Or RR.BOF = False Then
            RR.MoveFirst()
        End If

        While RR.EOF = False
            Riga = Riga + 1

            DataGridView1.Rows.Add()
            ' Cells are looked up by the S-prefixed names that ConfiguraDataGridView gives, and
            ' fields by their B-prefixed names, so renaming either side breaks this copy.
            DataGridView1.Rows.Item(Riga).Cells("SNumeroInterno").Value = RR.Fields("BNumeroInterno").Value
            DataGridView1.Rows.Item(Riga).Cells("Sanno").Value = RR.Fields("Banno").Value
            DataGridView1.Rows.Item(Riga).Cells("STipoDocumento").Value = RR.Fields("BtipoDocumento").Value
            DataGridView1.Rows.Item(Riga).Cells("SdataDocumento").Value = RR.Fields("BdataDocumento").Value
            DataGridView1.Rows.Item(Riga).Cells("SdescrizioneCliente").Value = RR.Fields("BdescrizioneCliente").Value

            RR.MoveNext()
        End While
        ' The grid keeps the copied values after the recordset is closed.
        RR.Close()

    End Sub
    ''' <summary>
    ''' Clears the existing columns first, so the call made on every reload does not stack duplicate
    ''' columns. Rows alternate on a FloralWhite background.
    ''' </summary>
    Public Sub ConfiguraDataGridView()

        Dim dataGridViewStyle1 As New DataGridViewCellStyle()
        With dataGridViewStyle1
            .BackColor = Color.FloralWhite
            .ForeColor = Color.Black

        End With
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = dataGridViewStyle1
        DataGridView1.Columns.Clear()
        AddTextBoxColumn(DataGridView1, "SNumeroInterno", "Numero Ordine", True, 100, "K")
        AddTextBoxColumn(DataGridView1, "Sanno", "Anno", True, 50, "C")
        AddTextBoxColumn(DataGridView1, "STipoDocumento", "Tipo Ordine", True, 50, "C")
        AddTextBoxColumn(DataGridView1, "SdataDocumento", "Data Ordine", True, 100, "Y")
        AddTextBoxColumn(DataGridView1, "SdescrizioneCliente", "Cliente", True, 200, "S")

    End Sub

    ''' <summary>
    ''' Toggles the search panel. Opening saves the current size and then sets 840x300; closing puts
    ''' the saved size back. For example, a 900x411 form becomes 840x300 and returns to 900x411.
    ''' Refresh repaints at the new size before the panel appears.
    ''' </summary>
    Public Sub ApriSelezioneDocumenti()

        If BoXRicerca.Visible = True Then
            Me.Size = New System.Drawing.Size(SalvaWidth, SalvaHeight)
            BoXRicerca.Visible = False
        Else
            SalvaWidth = Me.Width
            SalvaHeight = Me.Height
            Me.Size = New System.Drawing.Size(840, 300)
            Me.Refresh()
            BoXRicerca.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Collapsing keeps the width, cuts the height to 62 and halves the opacity; expanding sets the
    ''' height to 411 at full opacity. Trasparente is updated before SalvaStato, so the stored type
    ''' matches the new look.
    ''' </summary>
    Private Sub BapriChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BapriChiudi.Click

        If apri = True Then
            Me.Size = New System.Drawing.Size(Me.Width, 62)
            apri = False
            BapriChiudi.Image = My.Resources.down
            Me.Opacity = 0.5

            Trasparente = True
            SalvaStato()
            BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"
        Else
            Me.Size = New System.Drawing.Size(Me.Width, 411)
            apri = True
            BapriChiudi.Image = My.Resources.up
            Trasparente = False
            Me.Opacity = 1.0
            SalvaStato()
            BapriChiudi.ToolTipText = "Minimizza finestra"
        End If

    End Sub

    ''' <summary>
    ''' Changes only the opacity, not the size. It shares Trasparente with BapriChiudi, so either
    ''' button can undo the transparency set by the other.
    ''' </summary>
    Private Sub Btrasparente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btrasparente.Click

        If Trasparente = False Then
            Me.Opacity = 0.5

            Trasparente = True
            SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Visibile"
        Else

            Trasparente = False
            Me.Opacity = 1.0
            SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        End If

    End Sub

    ''' <summary>
    ''' Sets only the tooltips; the grid stays empty until CaricaGriglia or Compilasql is called.
    ''' </summary>
    Private Sub FormORDINIF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BapriChiudi.ToolTipText = "Minimizza finestra"
        Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        BotCerca.ToolTipText = "Parametri di Ricerca Dati"


    End Sub
    ''' <summary>
    ''' ResizeEnd fires once when the user finishes resizing, so the state is written once per
    ''' resize.
    ''' </summary>
    Private Sub FORM_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        SalvaStato()
    End Sub

    ''' <summary>
    ''' Builds the key as three name/value pairs in slots 0 to 2 of eleven-slot arrays. Text values
    ''' are wrapped in single quotes as SQL literals, while Progressivo goes unquoted. The location,
    ''' size and "T" or "V" type go to SQLScrivi as separate arguments.
    ''' </summary>
    Public Sub SalvaStato()
        Dim CampiSql(10) As String
        Dim ValoriSql(10) As String
        Dim TipoOggetto As String
        If Trasparente = True Then TipoOggetto = "T"
        If Trasparente = False Then TipoOggetto = "V"
        CampiSql(0) = "FUSER"
        ValoriSql(0) = "'" & User & "'"

        CampiSql(1) = "FAPPLICAZ"
        ValoriSql(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        CampiSql(2) = "FPROGR"
        ValoriSql(2) = Progressivo

        Call SQLScrivi("CFGPANEL0F", CampiSql, ValoriSql, 2, _
        User, VTIPOAPPLICAZIONE.Text, Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, TipoOggetto, Progressivo)

    End Sub

    ''' <summary>
    ''' Uses the same three-part key as SalvaStato, so SQLCancella targets the row that SalvaStato
    ''' writes for this window.
    ''' </summary>
    Private Sub FORM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim CampiSql(10) As String
        Dim ValoriSql(10) As String
        Dim TipoOggetto As String
        TipoOggetto = "C"

        CampiSql(0) = "FUSER"
        ValoriSql(0) = "'" & User & "'"

        CampiSql(1) = "FAPPLICAZ"
        ValoriSql(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        CampiSql(2) = "FPROGR"
        ValoriSql(2) = Progressivo

        Call SQLCancella("CFGPANEL0F", CampiSql, ValoriSql, 2)

    End Sub

    Private Sub BotCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCerca.Click
        ApriSelezioneDocumenti()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Compilasql()
    End Sub

    ''' <summary>
    ''' Completes half-filled ranges before building the query. A lone lower bound is copied into
    ''' the upper box, so "15" alone searches numbers 15 to 15, and a lone upper number gets
    ''' "000001" as its lower bound. The boxes keep these changed values, and the same values are
    ''' saved at the end.
    ''' </summary>
    Public Sub Compilasql()

        If Trim(VnrDoc1.Text) <> "" And Trim(VnrDoc2.Text) = "" Then
            VnrDoc2.Text = VnrDoc1.Text
        End If

        If Trim(VnrDoc2.Text) <> "" And Trim(VnrDoc1.Text) = "" Then
            VnrDoc1.Text = "000001"
        End If

        If Trim(VTipDoc1.Text) <> "" And Trim(VTipDoc2.Text) = "" Then
            VTipDoc2.Text = VTipDoc1.Text
        End If

        If Trim(VCodCli1.Text) <> "" And Trim(VCodCli2.Text) = "" Then
            VCodCli2.Text = VCodCli1.Text
        End If

        ' The dates pass through FormData before the emptiness and "00.00.00" checks below, so
        ' those checks see its output.
        VDataPrevistaConsegna1.Text = FormData(VDataPrevistaConsegna1.Text)
        VDataPrevistaConsegna2.Text = FormData(VDataPrevistaConsegna2.Text)
        VDTADOC1.Text = FormData(VDTADOC1.Text)
        VDTADOC2.Text = FormData(VDTADOC2.Text)
        Dim XDataDa As Date
        Dim XDataA As Date
        Dim XConsegnaDa As Date
        Dim XConsegnaA As Date

        If Trim(VDTADOC1.Text) <> "" And Trim(VDTADOC2.Text) = "" Then
            VDTADOC2.Text = VDTADOC1.Text
        End If

        ' When the lower order-date box is blank, XDataDa is the zero date 30/12/1899, so an upper
        ' date alone still bounds the range. The String-to-Date assignment converts under the
        ' current culture and throws InvalidCastException on text that is not a date.
        If Trim(VDTADOC1.Text) <> "" And VDTADOC1.Text <> "00.00.00" Then
            XDataDa = VDTADOC1.Text
        Else
            XDataDa = CDate("30/12/1899")
        End If
        ' XDataA is filled only from the upper box, which the step above fills from the lower one,
        ' so a lone lower date gives a one-day range.
        If Trim(VDTADOC2.Text) <> "" And VDTADOC2.Text <> "00.00.00" Then XDataA = VDTADOC2.Text

        If Trim(VDataPrevistaConsegna1.Text) <> "" And Trim(VDataPrevistaConsegna2.Text) = "" Then
            VDataPrevistaConsegna2.Text = VDataPrevistaConsegna1.Text
        End If

        ' Unlike the order date, a blank lower delivery date gets no 1899 default, so XConsegnaDa
        ' keeps the Date default of 01/01/0001 when only the upper bound is given.
        If Trim(VDataPrevistaConsegna1.Text) <> "" And VDataPrevistaConsegna1.Text <> "00.00.00" Then
            XConsegnaDa = VDataPrevistaConsegna1.Text
        End If

        If Trim(VDataPrevistaConsegna2.Text) <> "" And VDataPrevistaConsegna2.Text <> "00.00.00" Then
            XConsegnaA = VDataPrevistaConsegna2.Text
        End If


        Dim stringasql As String

        stringasql = "SELECT TESTORDF0F.* "
        stringasql = stringasql & "FROM TESTORDF0F "

        ' This always-present condition lets each optional filter below start with "and".
        stringasql = stringasql & " WHERE (TESTORDF0F.BNumeroInterno <> 0 ) "

        ' Each range filter is added only when its upper box is filled. A lower supplier code on
        ' its own was copied into the upper box above, as the number, type and date bounds are.
        If VCodCli2.Text.Trim <> "" Then
            ' Single quotes are doubled so that a quote typed in a code is read as a literal
            ' character inside the SQL string.
            stringasql = stringasql & "and (TESTORDF0F.BcodiceCliente >= '" & VCodCli1.Text.Replace("'", "''") & "' ) And (TESTORDF0F.BcodiceCliente <= '" & VCodCli2.Text.Replace("'", "''") & "' ) "
        End If
        If VTipDoc2.Text.Trim <> "" Then
            stringasql = stringasql & "and (TESTORDF0F.BtipoDocumento >= '" & VTipDoc1.Text.Replace("'", "''") & "' ) And (TESTORDF0F.BtipoDocumento <= '" & VTipDoc2.Text.Replace("'", "''") & "' ) "
        End If
        If VnrDoc2.Text.Trim <> "" Then
            ' Val reads the leading digits and ignores the rest, so "12a" becomes 12 and "abc"
            ' becomes 0.
            stringasql = stringasql & "and (TESTORDF0F.BnumeroInterno >= " & Val(VnrDoc1.Text) & " ) And (TESTORDF0F.BnumeroInterno <= " & Val(VnrDoc2.Text) & " ) "
        End If

        ' The date filters check the upper box without trimming it, so their test differs from the
        ' Trim used for the text filters.
        If VDTADOC2.Text <> "" And VDTADOC2.Text <> "00.00.00" Then
            stringasql = stringasql & "and (TESTORDF0F.BdataDocumento >= " & DataConv(XDataDa) & " ) And (TESTORDF0F.BdataDocumento <= " & DataConv(XDataA) & " ) "
        End If

        If VDataPrevistaConsegna2.Text <> "" And VDataPrevistaConsegna2.Text <> "00.00.00" Then
            stringasql = stringasql & "and (TESTORDF0F.DataPrevistaConsegna >= " & DataConv(XConsegnaDa) & " ) And (TESTORDF0F.DataPrevistaConsegna <= " & DataConv(XConsegnaA) & " ) "
        End If

        stringasql = stringasql & "ORDER BY TESTORDF0F.BcodiceCliente, TESTORDF0F.Banno, TESTORDF0F.BtipoDocumento, TESTORDF0F.BNumeroInterno"

        ' Hides the panel and restores the saved size before loading, the same steps as closing it
        ' through ApriSelezioneDocumenti.
        Me.Size = New System.Drawing.Size(SalvaWidth, SalvaHeight)
        BoXRicerca.Visible = False
        Call CompilaGriglia(stringasql)

        '********************************************CAMPI SQL OPZIONI DI RICERCA
        Dim CampiSql(10) As String
        Dim ValoriSql(10) As String
        Dim ValoriUser(30) As String
        ' The array literal replaces the declared array with 31 slots, each a single space. Slots
        ' 1 to 10 take the search boxes and the rest stay " "; slots 9 and 10 repeat the delivery
        ' dates in slots 7 and 8.
        ValoriUser = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                      " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                      " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                      " "}
        CampiSql(0) = "FUSER"
        ValoriSql(0) = "'" & User & "'"
        ValoriUser(1) = VnrDoc1.Text
        ValoriUser(2) = VnrDoc2.Text
        ValoriUser(3) = VTipDoc1.Text
        ValoriUser(4) = VTipDoc2.Text
        ValoriUser(5) = VDTADOC1.Text
        ValoriUser(6) = VDTADOC2.Text

        ValoriUser(7) = VDataPrevistaConsegna1.Text
        ValoriUser(8) = VDataPrevistaConsegna2.Text
        ValoriUser(9) = VDataPrevistaConsegna1.Text
        ValoriUser(10) = VDataPrevistaConsegna2.Text

        CampiSql(1) = "FAPPLICAZ"
        ValoriSql(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        CampiSql(2) = "FPROGR"
        ValoriSql(2) = Progressivo

        Call SQLAggiornaStringasql("CFGPANEL0F", CampiSql, ValoriSql, 2, ValoriUser, User, VTIPOAPPLICAZIONE.Text, Progressivo)
    End Sub

    ''' <summary>
    ''' Lists the TABELLE0F entries of type TIPO DOCUMENTO. Assigning the new dialog to MyRicerca
    ''' lets its CambiaProperty reach fRicerca_RiceveParametri, which writes into VTipDoc1.
    ''' ShowDialog blocks until the user closes the list.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim stringa As String = "Select Tkey,Tdescrizione From TABELLE0F Where (Ttipo = '" & "TIPO DOCUMENTO" & "' ) Order by Tkey"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = stringa
        MyRicerca.VnomeCampo = VTipDoc1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Tipo Documento,S,Descrizione,S, ,S, ,S, ,S, ,S, ,S,150,300,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Same lookup as Button5, but the chosen type goes to the upper bound VTipDoc2.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim stringa As String = "Select Tkey,Tdescrizione From TABELLE0F Where (Ttipo = '" & "TIPO DOCUMENTO" & "' ) Order by Tkey"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = stringa
        MyRicerca.VnomeCampo = VTipDoc2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Tipo Documento,S,Descrizione,S, ,S, ,S, ,S, ,S, ,S,150,300,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Filters clients by a LIKE prefix taken from the current text, so "AB" lists codes starting
    ''' with AB and an empty box lists every client. Quotes in the text are doubled.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click

        Dim stringa As String = "Select Ccodice,CragSoc1,CragSoc2 From CLIENTI0F Where (Ccodice Like '" & Trim(VCodCli1.Text).Replace("'", "''") & "%' ) Order by Ccodice"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = stringa
        MyRicerca.VnomeCampo = Me.VCodCli1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Cliente S,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,A, ,S,150,400,400,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Same client lookup as Command3, with its prefix taken from and its result written to
    ''' VCodCli2.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click

        Dim stringa As String = "Select Ccodice,CragSoc1,CragSoc2 From CLIENTI0F Where (Ccodice Like '" & Trim(VCodCli2.Text).Replace("'", "''") & "%' ) Order by Ccodice"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = stringa
        MyRicerca.VnomeCampo = Me.VCodCli2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Cliente S,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,A, ,S,150,400,400,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' The picker's date is turned into text under the current culture and later read back by
    ''' Compilasql's Date assignment.
    ''' </summary>
    Private Sub xDataInizio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xDataInizio.ValueChanged
        VDTADOC1.Text = xDataInizio.Value.Date
    End Sub

    Private Sub XdataFine_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XdataFine.ValueChanged
        VDTADOC2.Text = XdataFine.Value.Date
    End Sub

    ''' <summary>
    ''' Despite the picker's name, this value feeds the lower expected-delivery box used by the
    ''' DataPrevistaConsegna filter.
    ''' </summary>
    Private Sub XdataFatturaInizio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XdataFatturaInizio.ValueChanged
        VDataPrevistaConsegna1.Text = XdataFatturaInizio.Value.Date
    End Sub

    Private Sub XdataFatturaFine_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XdataFatturaFine.ValueChanged
        VDataPrevistaConsegna2.Text = XdataFatturaFine.Value.Date
    End Sub

    ''' <summary>
    ''' Exposes DBR, the connection used by CompilaGriglia and passed to every lookup dialog; it
    ''' must be set before any load.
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

    Public Property VTipoConnessione() As String
        Get
            Return TipoConnessione
        End Get
        Set(ByVal value As String)
            TipoConnessione = value
        End Set
    End Property
    ''' <summary>
    ''' The String value is converted to Integer on assignment, so a non-numeric value throws
    ''' InvalidCastException.
    ''' </summary>
    Public Property Vprogr() As String
        Get
            Return Progressivo
        End Get
        Set(ByVal value As String)
            Progressivo = value
        End Set
    End Property
    Public Property VTrasparente() As Boolean
        Get
            Return Trasparente
        End Get
        Set(ByVal value As Boolean)
            Trasparente = value
        End Set
    End Property
    ''' <summary>
    ''' Lets a caller preset the size that Compilasql and the panel toggle restore; the text is
    ''' converted to Integer.
    ''' </summary>
    Public Property VSalvaWidth() As String
        Get
            Return SalvaWidth
        End Get
        Set(ByVal value As String)
            SalvaWidth = value
        End Set
    End Property
    Public Property VSalvaHeight() As String
        Get
            Return SalvaHeight
        End Get
        Set(ByVal value As String)
            SalvaHeight = value
        End Set
    End Property
    ''' <summary>
    ''' Normalising the box when focus leaves it shows the formatted date before Compilasql repeats
    ''' the same call.
    ''' </summary>
    Private Sub VDTADOC1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDTADOC1.Leave
        VDTADOC1.Text = FormData(VDTADOC1.Text)

    End Sub
    Private Sub VDTADOC2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDTADOC2.Leave
        VDTADOC2.Text = FormData(VDTADOC2.Text)

    End Sub
    Private Sub VDataPrevistaConsegna1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDataPrevistaConsegna1.Leave
        VDataPrevistaConsegna1.Text = FormData(VDataPrevistaConsegna1.Text)

    End Sub
    Private Sub VDataPrevistaConsegna2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDataPrevistaConsegna2.Leave
        VDataPrevistaConsegna2.Text = FormData(VDataPrevistaConsegna2.Text)

    End Sub

    ''' <summary>
    ''' LocationChanged fires for each position change during a drag, so unlike ResizeEnd the state
    ''' is written many times per move.
    ''' </summary>
    Private Sub FormORDINIF_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        SalvaStato()
    End Sub
End Class
