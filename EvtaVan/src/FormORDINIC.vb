''' <summary>
''' A form that lists order headers from TESTORDC0F in a grid and has a collapsible search panel
''' that builds a filtered query over the same table. Lookup dialogs (FRicerca) fill the search
''' boxes: their choices come back through the CambiaProperty event. The window's position, size and
''' transparency flag are written to CFGPANEL0F by SalvaStato whenever the window is moved, resized,
''' collapsed or made transparent. Each write is keyed by user, application text and Progressivo,
''' and closing the form deletes that same row. CompilaSQL also stores the typed search values under
''' the same key.
''' </summary>
Public Class FormORDINIC
    Public XStringaSql As String

    Private blnMoving As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    Private blnClick As Boolean = False
    Private XMouseDownX As Integer
    Private XMouseDownY As Integer
    Private Xresize As Boolean = False


    ''' <summary>
    ''' Declared WithEvents so that CambiaProperty, raised by whichever lookup dialog is currently
    ''' open, reaches fRicerca_RiceveParametri. Each lookup button assigns a new instance here.
    ''' </summary>
    Private WithEvents MyRicerca As MyRicerca.FRicerca

    ''' <summary>
    ''' Third part of the CFGPANEL0F key, with user and application. SalvaStato, FORM_FormClosed and
    ''' CompilaSQL all read it, so it must be set through Vprogr before the window first moves.
    ''' </summary>
    Public Progressivo As Integer
    Public Trasparente As Boolean

    ''' <summary>
    ''' Copies up to three returned strings into the controls named in the event arguments. A blank
    ''' or all-space value is skipped, so the target box keeps its earlier text instead of being
    ''' emptied.
    ''' </summary>
    Private Sub fRicerca_RiceveParametri(ByVal sender As Object, ByVal e As MyRicerca.PassaParametri) Handles MyRicerca.CambiaProperty

        If e.ValoreStringa.Trim() <> "" Then
            e.ValoreNomeCampo.Text = e.ValoreStringa
        End If

        If e.ValoreStringa2.Trim() <> "" Then
            e.ValoreNomeCampo2.Text = e.ValoreStringa2
        End If

        If e.ValoreStringa3.Trim() <> "" Then
            e.ValoreNomeCampo3.Text = e.ValoreStringa3
        End If

    End Sub

    ''' <summary>
    ''' Unfiltered load. It uses the same ORDER BY as CompilaSQL, so the grid order does not change
    ''' when a search is run.
    ''' </summary>
    Public Sub CaricaGriglia()
        Dim stringaSql = "SELECT TESTORDC0F.* FROM TESTORDC0F  "
        stringaSql &= " ORDER BY TESTORDC0F.BcodiceCliente, TESTORDC0F.Banno, TESTORDC0F.BtipoDocumento, TESTORDC0F.BNumeroInterno"
        CompilaGriglia(stringaSql)
    End Sub

    ''' <summary>
    ''' Rebuilds the columns, then fills one grid row per record of the query. The column names used
    ''' in the cell lookups must match those created in ConfiguraDataGridView, which is why it runs
    ''' first.
    ''' </summary>
    Public Sub CompilaGriglia(ByVal StringaSql As String)

        Dim rs As New ADODB.Recordset

        ConfiguraDataGridView()

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Clearing the rows keeps i in step with the grid. It starts at -1 and is raised before
        ' each Rows.Add, so the first record goes to row 0 and the third to row 2.
        DataGridView1.Rows.Clear()
        Dim i As Integer = -1


        ' Opens against DBR, the connection that every query in this form uses, including the
        ' lookups.
        rs.Open(StringaSql, DBR, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        ' BOF and EOF are both true only for an empty result. In that case MoveFirst is skipped,
        ' the loop body never runs and the grid stays empty with its headers.
        If Not (rs.BOF And rs.EOF) Then
            rs.MoveFirst()
        End If

        Do While Not rs.EOF

            i += 1
            DataGridView1.Rows.Add()

            DataGridView1.Rows(i).Cells("SNumeroInterno").Value = rs.Fields("BNumeroInterno").Value
            DataGridView1.Rows(i).Cells("Sanno").Value = rs.Fields("Banno").Value
            DataGridView1.Rows(i).Cells("STipoDocumento").Value = rs.Fields("BtipoDocumento").Value
            DataGridView1.Rows(i).Cells("SdataDocumento").Value = rs.Fields("BdataDocumento").Value
            DataGridView1.Rows(i).Cells("SdescrizioneCliente").Value = rs.Fields("BdescrizioneCliente").Value

            rs.MoveNext()
        Loop


        rs.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds the five display columns from scratch. Calling it again does not duplicate columns
    ''' because Columns.Clear runs first; the rows go too.
    ''' </summary>
    Public Sub ConfiguraDataGridView()

        Dim cellStyle As New DataGridViewCellStyle()

        With cellStyle
            .BackColor = Color.FloralWhite
            .ForeColor = Color.Black
        End With

        DataGridView1.AlternatingRowsDefaultCellStyle = cellStyle

        DataGridView1.Columns.Clear()
        AddTextBoxColumn(DataGridView1, "SNumeroInterno", "Numero Ordine", True, 100, "K")
        AddTextBoxColumn(DataGridView1, "Sanno", "Anno", True, 50, "C")
        AddTextBoxColumn(DataGridView1, "STipoDocumento", "Tipo Ordine", True, 50, "C")
        AddTextBoxColumn(DataGridView1, "SdataDocumento", "Data Ordine", True, 100, "Y")
        AddTextBoxColumn(DataGridView1, "SdescrizioneCliente", "Cliente", True, 200, "S")

    End Sub

    ''' <summary>
    ''' Toggles the search panel. When opening, it records the current size in
    ''' SalvaWidth/SalvaHeight and then grows to 840×300; when closing, it restores that recorded
    ''' size.
    ''' </summary>
    Public Sub ApriSelezioneDocumenti()

        If BoXRicerca.Visible = True Then
            Me.Size = New System.Drawing.Size(SalvaWidth, SalvaHeight)
            BoXRicerca.Visible = False
        Else
            SalvaWidth = Me.Width
            SalvaHeight = Me.Height

            Dim b = New System.Drawing.Size(840, 300)
            Me.Size = b
            Me.Refresh()
            BoXRicerca.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Toggles between a collapsed strip 62 pixels high at half opacity and a 411-pixel window at
    ''' full opacity. It keeps apri and Trasparente in step and saves the new state each time.
    ''' </summary>
    Private Sub BapriChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BapriChiudi.Click

        If apri = True Then
            Dim b = New System.Drawing.Size(Me.Width, 62)
            Me.Size = b
            apri = False
            BapriChiudi.Image = My.Resources.Resources.down
            Me.Opacity = 0.5
            Trasparente = True
            SalvaStato()
            BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"

        Else
            Dim b = New System.Drawing.Size(Me.Width, 411)
            Me.Size = b
            apri = True
            BapriChiudi.Image = My.Resources.Resources.up
            Trasparente = False
            Me.Opacity = 1
            SalvaStato()
            BapriChiudi.ToolTipText = "Minimizza finestra"
        End If

    End Sub

    ''' <summary>
    ''' Changes only opacity and the Trasparente flag, not size. SalvaStato then stores "T" or "V"
    ''' for the next save.
    ''' </summary>
    Private Sub Btrasparente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btrasparente.Click

        If Trasparente = False Then
            Me.Opacity = 0.5
            Trasparente = True
            SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Visibile"

        Else
            Trasparente = False
            Me.Opacity = 1
            SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        End If

    End Sub

    Private Sub FormORDINIC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        BapriChiudi.ToolTipText = "Minimizza finestra"
        Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        BotCerca.ToolTipText = "Parametri di Ricerca Dati"

    End Sub

    Private Sub FORM_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        SalvaStato()
    End Sub

    ''' <summary>
    ''' Writes the current location, size and visibility flag to CFGPANEL0F. The row is identified
    ''' by the key columns in slots 0–2, and the call also receives 2, matching the last filled
    ''' slot. Text keys are wrapped in single quotes, while Progressivo is left unquoted as a
    ''' number.
    ''' </summary>
    Public Sub SalvaStato()

        Dim nomecampo(10) As String
        Dim Valore(10) As String
        Dim flag As String
        If Trasparente Then flag = "T" Else flag = "V"

        nomecampo(0) = "FUSER"
        Valore(0) = "'" & User & "'"
        nomecampo(1) = "FAPPLICAZ"
        Valore(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        nomecampo(2) = "FPROGR"
        Valore(2) = Progressivo

        SQLScrivi(("CFGPANEL0F"), nomecampo, Valore, 2, User, VTIPOAPPLICAZIONE.Text, Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, flag, Progressivo)

    End Sub

    ''' <summary>
    ''' Removes the CFGPANEL0F row for this user/application/Progressivo using the same three-part
    ''' key that SalvaStato writes with.
    ''' </summary>
    Private Sub FORM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Dim nomecampo(10) As String
        Dim Valore(10) As String
        Dim flag As String

        flag = "C"

        nomecampo(0) = "FUSER"
        Valore(0) = "'" & User & "'"
        nomecampo(1) = "FAPPLICAZ"
        Valore(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        nomecampo(2) = "FPROGR"
        Valore(2) = Progressivo

        SQLCancella(("CFGPANEL0F"), nomecampo, Valore, 2)

    End Sub

    Private Sub BotCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCerca.Click

        ApriSelezioneDocumenti()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        CompilaSQL()

    End Sub

    ''' <summary>
    ''' Fills missing range ends and normalises the date boxes. It then appends one WHERE clause per
    ''' filled range, restores the saved window size, hides the panel, reloads the grid and stores
    ''' the typed values.
    ''' </summary>
    Public Sub CompilaSQL()

        ' A lower number alone becomes a one-value range: "5" with an empty upper box gives 5..5.
        ' An upper number alone gets the lower bound "000001", so an upper of "20" searches 1..20.
        If Trim(VnrDoc1.Text) <> "" And Trim(VnrDoc2.Text) = "" Then
            VnrDoc2.Text = VnrDoc1.Text
        End If

        If Trim(VnrDoc2.Text) <> "" And Trim(VnrDoc1.Text) = "" Then
            VnrDoc1.Text = "000001"
        End If

        If Trim(VBNrVostroRif1.Text) <> "" And Trim(VBNrVostroRif2.Text) = "" Then
            VBNrVostroRif2.Text = VBNrVostroRif1.Text
        End If

        If Trim(VTipDoc1.Text) <> "" And Trim(VTipDoc2.Text) = "" Then
            VTipDoc2.Text = VTipDoc1.Text
        End If

        If Trim(VCodCli1.Text) <> "" And Trim(VCodCli2.Text) = "" Then
            VCodCli2.Text = VCodCli1.Text
        End If

        VDataPrevistaConsegna1.Text = FormData(VDataPrevistaConsegna1.Text)
        VDataPrevistaConsegna2.Text = FormData(VDataPrevistaConsegna2.Text)

        VDTADOC1.Text = FormData(VDTADOC1.Text)
        VDTADOC2.Text = FormData(VDTADOC2.Text)
        ' Dates that are never assigned keep the Date default of 1/1/0001. With only an upper
        ' delivery date, xDp1 is that default, so the range is open at the bottom.
        Dim xDt1, xDt2, xDp1, xDp2 As Date

        If Trim(VDTADOC1.Text) <> "" And Trim(VDTADOC2.Text) = "" Then
            VDTADOC2.Text = VDTADOC1.Text
        End If

        ' Without a lower date xDt1 is the zero date 30/12/1899, so an upper date alone still
        ' bounds the range.
        If Trim(VDTADOC1.Text) <> "" And VDTADOC1.Text <> "00.00.00" Then
            xDt1 = CDate(VDTADOC1.Text)
        Else
            xDt1 = CDate("30/12/1899")
        End If
        If Trim(VDTADOC2.Text) <> "" And VDTADOC2.Text <> "00.00.00" Then xDt2 = CDate(VDTADOC2.Text)

        If Trim(VDataPrevistaConsegna1.Text) <> "" And Trim(VDataPrevistaConsegna2.Text) = "" Then
            VDataPrevistaConsegna2.Text = VDataPrevistaConsegna1.Text
        End If

        If Trim(VDataPrevistaConsegna1.Text) <> "" And VDataPrevistaConsegna1.Text <> "00.00.00" Then xDp1 = CDate(VDataPrevistaConsegna1.Text)
        If Trim(VDataPrevistaConsegna2.Text) <> "" And VDataPrevistaConsegna2.Text <> "00.00.00" Then xDp2 = CDate(VDataPrevistaConsegna2.Text)

        Dim StringaSql As String
        Dim nomecampo(), ValoriRicerca(), Valore() As String

        StringaSql = "SELECT TESTORDC0F.* "
        StringaSql += "FROM TESTORDC0F "
        ' The always-true base condition lets every later filter begin with "and".
        StringaSql += " WHERE (TESTORDC0F.BNumeroInterno <> 0 ) "

        ' Each filter is added only when its upper box is filled; a lower customer code on its own
        ' was copied into the upper box above.
        If VCodCli2.Text.Trim() <> "" Then
            ' Replace doubles any apostrophe, so a code such as O'BRIEN stays within the quoted
            ' SQL literal.
            StringaSql += "and (TESTORDC0F.BcodiceCliente >= '" & Replace(VCodCli1.Text, "'", "''") & "' ) And (TESTORDC0F.BcodiceCliente <= '" & Replace(VCodCli2.Text, "'", "''") & "' ) "
        End If

        If VTipDoc2.Text.Trim() <> "" Then
            StringaSql += "and (TESTORDC0F.BtipoDocumento >= '" & Replace(VTipDoc1.Text, "'", "''") & "' ) And (TESTORDC0F.BtipoDocumento <= '" & Replace(VTipDoc2.Text, "'", "''") & "' ) "
        End If

        If VnrDoc2.Text.Trim() <> "" Then
            ' Val reads the leading digits of the text and gives 0 when there are none. For
            ' example, "000001" becomes 1 and "abc" becomes 0.
            StringaSql += "and (TESTORDC0F.BnumeroInterno >= " & Val(VnrDoc1.Text) & " ) And (TESTORDC0F.BnumeroInterno <= " & Val(VnrDoc2.Text) & " ) "
        End If

        If VDTADOC2.Text <> "" And VDTADOC2.Text <> "00.00.00" Then
            ' DataConv formats each bound for the query. The range uses the dates parsed above,
            ' not the box text.
            StringaSql += "and (TESTORDC0F.BdataDocumento >= " & DataConv(xDt1) & " ) And (TESTORDC0F.BdataDocumento <= " & DataConv(xDt2) & " ) "
        End If

        If VDataPrevistaConsegna2.Text <> "" And VDataPrevistaConsegna2.Text <> "00.00.00" Then
            StringaSql += "and (TESTORDC0F.DataPrevistaConsegna >= " & DataConv(xDp1) & " ) And (TESTORDC0F.DataPrevistaConsegna <= " & DataConv(xDp2) & " ) "
        End If

        If VBNrVostroRif2.Text.Trim() <> "" Then
            StringaSql += "and (TESTORDC0F.BNrVostroRif >= " & Val(VBNrVostroRif1.Text) & " ) And (TESTORDC0F.BNrVostroRif <= " & Val(VBNrVostroRif2.Text) & " ) "
        End If

        StringaSql += "ORDER BY TESTORDC0F.BcodiceCliente, TESTORDC0F.Banno, TESTORDC0F.BtipoDocumento, TESTORDC0F.BNumeroInterno"

        ' Uses the size saved when the panel was opened, so the window returns to the size it had
        ' before the search.
        Dim a = New System.Drawing.Size(SalvaWidth, SalvaHeight)
        Me.Size = a
        BoXRicerca.Visible = False
        CompilaGriglia(StringaSql)

        nomecampo = New String(10) {}
        Valore = New String(10) {}
        ' Thirty-one slots, each a single space. Only slots 1–14 are filled below, so slot 0 and
        ' slots 15–30 are passed as a single space.
        Dim valore1 As String() = New String() {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                                          " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " "}
        ValoriRicerca = valore1

        ' The position in this array is the only link between each value and its box, so keep this
        ' order when adding or moving a filter.
        ValoriRicerca(1) = VnrDoc1.Text
        ValoriRicerca(2) = VnrDoc2.Text
        ValoriRicerca(3) = VTipDoc1.Text
        ValoriRicerca(4) = VTipDoc2.Text
        ValoriRicerca(5) = VDTADOC1.Text
        ValoriRicerca(6) = VDTADOC2.Text
        ValoriRicerca(7) = VDataPrevistaConsegna1.Text
        ValoriRicerca(8) = VDataPrevistaConsegna2.Text
        ValoriRicerca(9) = VDataPrevistaConsegna1.Text
        ValoriRicerca(10) = VDataPrevistaConsegna2.Text
        ValoriRicerca(11) = VBNrVostroRif1.Text
        ValoriRicerca(12) = VBNrVostroRif2.Text
        ValoriRicerca(13) = VCodCli1.Text
        ValoriRicerca(14) = VCodCli2.Text

        nomecampo(0) = "FUSER"
        Valore(0) = "'" & User & "'"
        nomecampo(1) = "FAPPLICAZ"
        Valore(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        nomecampo(2) = "FPROGR"
        Valore(2) = Progressivo

        ' Stores the search values under the same three-part key used by SalvaStato.
        SQLAggiornaStringasql(("CFGPANEL0F"), nomecampo, Valore, 2, ValoriRicerca, User, VTIPOAPPLICAZIONE.Text, Progressivo)

    End Sub

    ''' <summary>
    ''' Opens a modal lookup over the TIPO DOCUMENTO rows of TABELLE0F, with VTipDoc1 as the target
    ''' box. The choice comes back through CambiaProperty while ShowDialog is running, and Dispose
    ''' runs only after the dialog closes.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim StringaSql As String
        StringaSql = "Select Tkey,Tdescrizione From TABELLE0F Where (Ttipo = 'TIPO DOCUMENTO' ) Order by Tkey"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = StringaSql
        MyRicerca.VnomeCampo = VTipDoc1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Tipo Documento,S,Descrizione,S, ,S, ,S, ,S, ,S, ,S,150,300,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Same lookup as Button5_Click, but it fills the upper document-type box VTipDoc2.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim StringaSql As String
        StringaSql = "Select Tkey,Tdescrizione From TABELLE0F Where (Ttipo = 'TIPO DOCUMENTO' ) Order by Tkey"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = StringaSql
        MyRicerca.VnomeCampo = VTipDoc2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Tipo Documento,S,Descrizione,S, ,S, ,S, ,S, ,S, ,S,150,300,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Prefix search on the customer code: typing "AB" lists the codes that match LIKE 'AB%'. An
    ''' empty box gives '%', which lists every customer.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click

        Dim StringaSql As String
        StringaSql = "Select Ccodice,CragSoc1,CragSoc2 From CLIENTI0F Where (Ccodice Like '" & Replace(Trim(VCodCli1.Text), "'", "''") & "%' ) Order by Ccodice"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = StringaSql
        MyRicerca.VnomeCampo = VCodCli1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Cliente S,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,A, ,S,150,400,400,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Same customer lookup, but it uses and fills the upper code box VCodCli2.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click

        Dim StringaSql As String
        StringaSql = "Select Ccodice,CragSoc1,CragSoc2 From CLIENTI0F Where (Ccodice Like '" & Replace(Trim(VCodCli2.Text), "'", "''") & "%' ) Order by Ccodice"
        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = StringaSql
        MyRicerca.VnomeCampo = VCodCli2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Cliente S,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,A, ,S,150,400,400,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()

        MyRicerca.Dispose()
    End Sub

    Private Sub xDataInizio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles xDataInizio.ValueChanged

        ' Assigning a Date to Text converts it to a string in the current culture's short date
        ' format. The Leave handler and CompilaSQL later pass that string through FormData.
        VDTADOC1.Text = xDataInizio.Value.Date

    End Sub

    Private Sub XdataFine_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles XdataFine.ValueChanged

        VDTADOC2.Text = XdataFine.Value.Date

    End Sub

    Private Sub XdataFatturaInizio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles XdataFatturaInizio.ValueChanged

        VDataPrevistaConsegna1.Text = XdataFatturaInizio.Value.Date

    End Sub

    Private Sub XdataFatturaFine_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles XdataFatturaFine.ValueChanged

        VDataPrevistaConsegna2.Text = XdataFatturaFine.Value.Date

    End Sub

    ''' <summary>
    ''' Reads and replaces DBR directly, so a connection set here is used by the grid load and by
    ''' every lookup.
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
    ''' Exposed as String but stored in the Integer Progressivo. The implicit conversion raises
    ''' InvalidCastException for text that is not numeric.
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

    Private SalvaWidth As Integer
    ''' <summary>
    ''' Same String-to-Integer conversion as Vprogr. The stored width is what CompilaSQL and
    ''' ApriSelezioneDocumenti restore.
    ''' </summary>
    Public Property VSalvaWidth() As String
        Get
            Return SalvaWidth
        End Get
        Set(ByVal value As String)
            SalvaWidth = value
        End Set
    End Property

    Private SalvaHeight As Integer
    Public Property VSalvaHeight() As String
        Get
            Return SalvaHeight
        End Get
        Set(ByVal value As String)
            SalvaHeight = value
        End Set
    End Property

    ''' <summary>
    ''' Normalises typed date text with FormData as soon as focus leaves the box, so the user sees
    ''' the form that CompilaSQL will parse.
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
    ''' Every position change saves the state, so dragging the window writes to CFGPANEL0F
    ''' repeatedly, not only once at the end.
    ''' </summary>
    Private Sub FormORDINIC_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        SalvaStato()
    End Sub
End Class
