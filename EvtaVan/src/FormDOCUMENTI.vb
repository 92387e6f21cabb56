' Shows delivery documents in a grid and lets the user narrow them through a search panel of lower
' and upper bounds. CaricaGriglia (documents of type 'BO' for the current year) and CompilaSQL
' (the search criteria) both build a query and hand it to CompilaGriglia, which reads columns by
' fixed names. Lookup buttons open a modal FRicerca dialog whose CambiaProperty event writes the
' picked values back into the bound text boxes. Position, size and transparency are written to
' CFGPANEL0F on each move, resize and collapse, under the key user, application text and
' Progressivo. CompilaSQL stores its criteria under the same key, and closing the form deletes
' that row.
Imports EvtaVan.Module1
Public Class FormDOCUMENTI
    Dim blnMoving As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    Dim blnClick As Boolean = False
    Dim XMouseDownX As Integer
    Dim XMouseDownY As Integer
    Dim Xresize As Boolean = False
    ''' <summary>
    ''' Mirrors whether the form is at half opacity; SalvaStato turns it into "T" when set and "V"
    ''' when clear.
    ''' </summary>
    Dim Trasparente As Boolean
    ''' <summary>
    ''' Declared WithEvents so that each new FRicerca assigned here has its CambiaProperty event
    ''' routed to fRicerca_RiceveParametri.
    ''' </summary>
    Private WithEvents MyRicerca As MyRicerca.FRicerca
    ''' <summary>
    ''' Third part of the CFGPANEL0F key after user and application text, so each value gets its own
    ''' saved row.
    ''' </summary>
    Public Progressivo As Integer
    ''' <summary>
    ''' Form size before the search panel was opened; ApriSelezioneDocumenti and CompilaSQL restore
    ''' it, so both stay zero until the panel has been opened once or VSalvaWidth and VSalvaHeight
    ''' have been set.
    ''' </summary>
    Dim SalvaWidth As Integer
    Dim SalvaHeight As Integer

    ''' <summary>
    ''' Copies up to three values returned by the lookup into their target controls; a blank value
    ''' is skipped, so the control keeps the text it already had instead of being cleared.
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
    Public Sub CaricaGriglia()
        ' Joining the line table repeats each header once per line; grouping on all header columns
        ' folds these back to one grid row per document. DESC applies only to BnumeroInterno, so
        ' within the year the highest internal number comes first.
        Dim Stringasql As String
        ' The bill fields take the names CompilaGriglia reads; these tables hold no bill total.
        Stringasql = "Select BnumeroInterno,Banno,BtipoDocumento As [modello bolla],BdataDocumento,BdescrizioneCliente, BNrBolla As [numero bolla],TESTDOC0F.BNrFattura,TESTDOC0F.BDataFattura,TESTDOC0F.BDataBolla As [data bolla], Null As [Totale Bolla] " & _
                     "From RIGDOC0F,TESTDOC0F " & _
                     "Where (BtipoDocumento = 'BO' ) " & _
                     "And (TESTDOC0F.Banno = " & Year(Today) & " ) " & _
                     "And RIGDOC0F.BDnumeroInterno=TESTDOC0F.BNumeroInterno " & _
                     "And  RIGDOC0F.BDanno=TESTDOC0F.Banno " & _
                     "And RIGDOC0F.BDtipoDocumento=TESTDOC0F.BtipoDocumento  " & _
                     "Group by BnumeroInterno,Banno,BtipoDocumento,BdataDocumento,BdescrizioneCliente, TESTDOC0F.BNrFattura, BNrBolla,TESTDOC0F.BDataFattura,TESTDOC0F.BDataBolla " & _
                     " Order by Banno,BnumeroInterno desc"
        CompilaGriglia(Stringasql)
    End Sub
    ''' <summary>
    ''' Rebuilds the grid columns, then fills one row per record of any query whose result exposes
    ''' "numero bolla", "data bolla", "modello bolla", "BdescrizioneCliente" and "Totale Bolla"; a
    ''' missing name fails inside the loop.
    ''' </summary>
    Public Sub CompilaGriglia(ByVal StringaSql As String)
        '-------------------------------------------------------------------------------------
        ' Popola la griglia 
        '-------------------------------------------------------------------------------------
        Dim Xk As Integer
        Dim RecordPrimario As New ADODB.Recordset
        ConfiguraDataGridView()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        DataGridView1.Rows.Clear()
        ' Starts at -1 so the increment before each Rows.Add yields 0 for the first row, keeping
        ' Xk equal to the index of the row just added.
        Xk = -1
        Try
        ' There is no Catch, so a failing query or a missing field reaches the caller, but only
        ' after Finally has closed the recordset.
        RecordPrimario.Open(StringaSql, DBR, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' EOF and BOF are both true only when the query returned no records, in which case the
        ' grid stays empty.
        If (RecordPrimario.EOF And RecordPrimario.BOF) Then
            GoTo NoDati
        End If
        RecordPrimario.MoveFirst()
        ' Jumps to the EOF test before the first row, so the Dati/NoDati pair acts as a loop that
        ' checks first and runs zero or more times.
        GoTo NoDati
Dati:
        Xk = Xk + 1
        DataGridView1.Rows.Add()
        DataGridView1.Rows(Xk).Cells("SNrBolla").Value = RecordPrimario.Fields("numero bolla").Value
        DataGridView1.Rows(Xk).Cells("SDataBolla").Value = RecordPrimario.Fields("data bolla").Value
        DataGridView1.Rows(Xk).Cells("STipoDocumento").Value = RecordPrimario.Fields("modello bolla").Value
        DataGridView1.Rows(Xk).Cells("SdescrizioneCliente").Value = RecordPrimario.Fields("BdescrizioneCliente").Value
        ' CaricaGriglia supplies Null here, so that query leaves the total cell blank.
        DataGridView1.Rows(Xk).Cells("Stotale").Value = RecordPrimario.Fields("Totale Bolla").Value
        RecordPrimario.MoveNext()
NoDati:
        If Not RecordPrimario.EOF Then GoTo Dati
        Finally
            ' Closes the recordset only if it was opened, since Open itself may have thrown.
            If RecordPrimario.State <> ADODB.ObjectStateEnum.adStateClosed Then RecordPrimario.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Clears and recreates the five columns each time, so the grid layout is reset on every fill;
    ''' the column names are the cell keys CompilaGriglia writes to.
    ''' </summary>
    Public Sub ConfiguraDataGridView()

        Dim Sfondo As New DataGridViewCellStyle

        With Sfondo
            .BackColor = Color.FloralWhite
            .ForeColor = Color.Black
        End With

        DataGridView1.AlternatingRowsDefaultCellStyle = Sfondo
        DataGridView1.Columns.Clear()

        Call AddTextBoxColumn(DataGridView1, "SNrBolla", "Nr.Bolla", True, 100, "K")
        Call AddTextBoxColumn(DataGridView1, "SDataBolla", "Data Bolla", True, 100, "Y")
        Call AddTextBoxColumn(DataGridView1, "STipoDocumento", "Tipo Doc. ", True, 50, "C")
        Call AddTextBoxColumn(DataGridView1, "SdescrizioneCliente", "Cliente", True, 200, "S")
        Call AddTextBoxColumn(DataGridView1, "Stotale", "Totale Bolla", True, 200, "S")
    End Sub
    ''' <summary>
    ''' Toggles the search panel: opening saves the current size and enlarges the form to fit the
    ''' panel, closing puts the saved size back.
    ''' </summary>
    Public Sub ApriSelezioneDocumenti()
        If BoXRicerca.Visible Then
            Me.Size = New System.Drawing.Size(SalvaWidth, SalvaHeight)
            BoXRicerca.Visible = False
        Else
            SalvaWidth = Me.Width
            SalvaHeight = Me.Height
            Me.Size = New System.Drawing.Size(848, 352)
            ' Repaints at the new size before the panel becomes visible.
            Me.Refresh()
            BoXRicerca.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Opens the document-type lookup over TABELLE0F rows of type 'TIPO DOCUMENTO' for the lower
    ''' bound VTipDoc1.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim Stringa As String
        Stringa = "Select Tkey,Tdescrizione From TABELLE0F Where (Ttipo = 'TIPO DOCUMENTO' ) Order by Tkey"
        ' A fresh dialog per click; assigning it to the WithEvents field moves the CambiaProperty
        ' handler onto this instance.
        MyRicerca = New MyRicerca.FRicerca()
        MyRicerca.VstringaSql = Stringa
        MyRicerca.VnomeCampo = Me.VTipDoc1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Tipo Documento,S,Descrizione,S, ,S, ,S, ,S, ,S, ,S,150,300,0,0,0,0,0"
        ' ShowDialog blocks until the dialog closes; a pick reaches the text boxes through the
        ' CambiaProperty handler, not through a return value.
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Same lookup as Button5_Click, filling the upper bound VTipDoc2.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Stringa As String
        Stringa = "Select Tkey,Tdescrizione From TABELLE0F Where (Ttipo = 'TIPO DOCUMENTO' ) Order by Tkey"
        MyRicerca = New MyRicerca.FRicerca()
        MyRicerca.VstringaSql = Stringa
        MyRicerca.VnomeCampo = Me.VTipDoc2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Tipo Documento,S,Descrizione,S, ,S, ,S, ,S, ,S, ,S,150,300,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Customer lookup for the lower bound VCodCli1, listing codes that begin with its current
    ''' text.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        Dim Stringa As String
        ' The text acts as a prefix: "AB" gives Like 'AB%', a blank box gives '%' and lists every
        ' customer; apostrophes are doubled so they stay inside the SQL literal.
        Stringa = "Select Ccodice,CragSoc1,CragSoc2 From CLIENTI0F Where (Ccodice Like '" & Replace(Trim(VCodCli1.Text), "'", "''") & "%' ) Order by Ccodice"
        MyRicerca = New MyRicerca.FRicerca()
        MyRicerca.VstringaSql = Stringa
        MyRicerca.VnomeCampo = Me.VCodCli1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Cliente S,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,A, ,S,150,400,400,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Same customer lookup as Command3_Click, filled from and into the upper bound VCodCli2.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Dim Stringa As String
        Stringa = "Select Ccodice,CragSoc1,CragSoc2 From CLIENTI0F Where (Ccodice Like '" & Replace(Trim(VCodCli2.Text), "'", "''") & "%' ) Order by Ccodice"
        MyRicerca = New MyRicerca.FRicerca()
        MyRicerca.VstringaSql = Stringa
        MyRicerca.VnomeCampo = Me.VCodCli2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Cliente S,S,Ragione Sociale,S,Ragione Sociale 2,S, ,S, ,S, ,A, ,S,150,400,400,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Each date picker copies its date into the matching text box, which is what CompilaSQL reads.
    ''' </summary>
    Private Sub xDataInizio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xDataInizio.ValueChanged
        VDTADOC1.Text = xDataInizio.Value.Date
    End Sub
    Private Sub XdataFine_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XdataFine.ValueChanged
        VDTADOC2.Text = XdataFine.Value.Date
    End Sub
    Private Sub XdataFatturaInizio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XdataFatturaInizio.ValueChanged
        VDataFattura1.Text = XdataFatturaInizio.Value.Date
    End Sub
    Private Sub XdataFatturaFine_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XdataFatturaFine.ValueChanged
        VDataFattura2.Text = XdataFatturaFine.Value.Date
    End Sub
    ''' <summary>
    ''' Leaving a date box rewrites its text through FormData, so typed dates take the same form as
    ''' picked ones.
    ''' </summary>
    Private Sub VDTADOC1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDTADOC1.Leave
        VDTADOC1.Text = FormData(VDTADOC1.Text)
    End Sub
    Private Sub VDTADOC2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDTADOC2.Leave
        VDTADOC2.Text = FormData(VDTADOC2.Text)
    End Sub
    Private Sub VDataFattura1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDataFattura1.Leave
        VDataFattura1.Text = FormData(VDataFattura1.Text)
    End Sub
    Private Sub VDataFattura2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDataFattura2.Leave
        VDataFattura2.Text = FormData(VDataFattura2.Text)
    End Sub

    ''' <summary>
    ''' Collapses the form to a 62-pixel strip at half opacity, or expands it to height 411 fully
    ''' opaque; the width is kept either way.
    ''' </summary>
    Private Sub BapriChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BapriChiudi.Click

        Dim SizeForm As Size
        ' The collapse flag apri is not declared in this form; it flips on each click.
        If apri Then
            SizeForm = New Size(Me.Width, 62)
            Me.Size = SizeForm
            apri = False
            BapriChiudi.Image = My.Resources.down
            Me.Opacity = 0.5
            Me.Trasparente = True
            ' Saved explicitly because setting Size in code does not raise ResizeEnd, which fires
            ' only after a user resize.
            Call SalvaStato()
            BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"
        Else
            SizeForm = New Size(Me.Width, 411)
            Me.Size = SizeForm
            apri = True
            BapriChiudi.Image = My.Resources.up
            Me.Trasparente = False
            Me.Opacity = 1
            Call SalvaStato()
            BapriChiudi.ToolTipText = "Minimizza finestra"
        End If
    End Sub

    ''' <summary>
    ''' Toggles opacity between 0.5 and 1 without changing size, and saves the new state.
    ''' </summary>
    Private Sub Btrasparente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btrasparente.Click
        If Me.Trasparente = False Then
            Me.Opacity = 0.5
            Me.Trasparente = True
            Call SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Visibile"
        Else
            Me.Trasparente = False
            Me.Opacity = 1
            Call SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        End If

    End Sub
    Private Sub FormDOCUMENTI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BapriChiudi.ToolTipText = "Minimizza finestra"
        Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        BotCerca.ToolTipText = "Parametri di Ricerca Dati"

    End Sub
    ''' <summary>
    ''' Persists the new size once the user finishes dragging a border.
    ''' </summary>
    Private Sub FORM_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Call SalvaStato()
    End Sub
    ''' <summary>
    ''' Writes location, size and the "T"/"V" transparency flag to the CFGPANEL0F row keyed by user,
    ''' application text and Progressivo.
    ''' </summary>
    Public Sub SalvaStato()
        Dim Campi(10) As String
        Dim CriteriWhere(10) As String
        Dim StatoForm As String
        If Me.Trasparente Then StatoForm = "T"
        If Not Me.Trasparente Then StatoForm = "V"
        Campi(0) = "FUSER"
        ' User and application text are quoted as SQL strings; Progressivo goes in below as a bare
        ' number.
        CriteriWhere(0) = "'" & User & "'"
        Campi(1) = "FAPPLICAZ"
        CriteriWhere(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        Campi(2) = "FPROGR"
        CriteriWhere(2) = Progressivo
        Call SQLScrivi("CFGPANEL0F", Campi, CriteriWhere, 2, User, VTIPOAPPLICAZIONE.Text, Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, StatoForm, Me.Progressivo)
    End Sub
    ''' <summary>
    ''' Deletes this panel's CFGPANEL0F row under the same three-part key SalvaStato writes, so a
    ''' closed panel keeps no saved state.
    ''' </summary>
    Private Sub FORM_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim Campi(10) As String
        Dim CriteriWhere(10) As String
        Dim StatoForm As String = "C"
        Campi(0) = "FUSER"
        CriteriWhere(0) = "'" & User & "'"
        Campi(1) = "FAPPLICAZ"
        CriteriWhere(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        Campi(2) = "FPROGR"
        CriteriWhere(2) = Progressivo
        Call SQLCancella("CFGPANEL0F", Campi, CriteriWhere, 2)
    End Sub

    Private Sub BotCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCerca.Click
        ApriSelezioneDocumenti()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CompilaSQL()
    End Sub
    ''' <summary>
    ''' Fills in missing bounds, builds the query over [Tabella Bolle], restores the pre-search
    ''' size, fills the grid and stores the criteria.
    ''' </summary>
    Public Sub CompilaSQL()
        Dim ListaCampi(10) As String
        Dim Stringasql As String
        Dim Data1 As Date
        Dim Data2 As Date
        Dim Dtadoc1 As Date
        Dim Dtadoc2 As Date

        ' A lone lower bound copies into the upper one, so "12" with a blank upper box searches
        ' exactly document 12; the same rule applies below to invoice number, type, customer and
        ' dates.
        If Trim(VnrDoc1.Text) <> "" And Trim(VnrDoc2.Text) = "" Then
            VnrDoc2.Text = VnrDoc1.Text
        End If
        If Trim(VnrDoc2.Text) <> "" And Trim(VnrDoc1.Text) = "" Then
            ' A lone upper number gets the floor "000001", which Val later reads as 1.
            VnrDoc1.Text = "000001"
        End If
        If Trim(VNrFattura1.Text) <> "" And Trim(VNrFattura2.Text) = "" Then
            VNrFattura2.Text = VNrFattura1.Text
        End If
        If Trim(VTipDoc1.Text) <> "" And Trim(VTipDoc2.Text) = "" Then
            VTipDoc2.Text = VTipDoc1.Text
        End If
        If Trim(VCodCli1.Text) <> "" And Trim(VCodCli2.Text) = "" Then
            VCodCli2.Text = VCodCli1.Text
        End If

        ' Normalized again here because a date typed without leaving its box has not passed
        ' through the Leave handler.
        VDataFattura1.Text = FormData(VDataFattura1.Text)
        VDataFattura2.Text = FormData(VDataFattura2.Text)
        VDTADOC1.Text = FormData(VDTADOC1.Text)
        VDTADOC2.Text = FormData(VDTADOC2.Text)

        If Trim(VDTADOC1.Text) <> "" And Trim(VDTADOC2.Text) = "" Then
            VDTADOC2.Text = VDTADOC1.Text
        End If
        ' Blank or "00.00.00" means no start date; the floor then becomes 30/12/1899, OLE
        ' Automation date zero, so only the end date limits the range.
        If Trim(VDTADOC1.Text) <> "" And VDTADOC1.Text <> "00.00.00" Then
            Dtadoc1 = CDate(VDTADOC1.Text)
        Else
            Dtadoc1 = CDate("30/12/1899")
        End If
        ' Dtadoc2 is set under the same test that later adds the date clause, so the clause never
        ' uses an unset date.
        If Trim(VDTADOC2.Text) <> "" And VDTADOC2.Text <> "00.00.00" Then
            Dtadoc2 = CDate(VDTADOC2.Text)
        End If

        If Trim(VDataFattura1.Text) <> "" And Trim(VDataFattura2.Text) = "" Then
            VDataFattura2.Text = VDataFattura1.Text
        End If
        If Trim(VDataFattura1.Text) <> "" And VDataFattura1.Text <> "00.00.00" Then
            Data1 = VDataFattura1.Text
        End If
        If Trim(VDataFattura2.Text) <> "" And VDataFattura2.Text <> "00.00.00" Then
            Data2 = VDataFattura2.Text
        End If
        Stringasql = "SELECT [Tabella Bolle].* "
        Stringasql = Stringasql & "FROM [Tabella Bolle] "
        ' The fixed first condition drops documents numbered 0 and lets every optional clause
        ' below begin with "and".
        Stringasql = Stringasql & " WHERE ([Tabella Bolle].[numero bolla] <> 0 ) "
        ' The customer range applies when the upper code is filled, as it is from a lone lower
        ' code. An empty lower code compares as '', which sorts before every code, so there is
        ' then no floor.
        If VCodCli2.Text.Trim <> "" Then
            Stringasql = Stringasql & "and ([Tabella Bolle].[cod cliente] >= '" & Replace(VCodCli1.Text, "'", "''") & "' ) " & _
                                      "And ([Tabella Bolle].[cod cliente] <= '" & Replace(VCodCli2.Text, "'", "''") & "' ) "
        End If
        If VnrDoc2.Text.Trim <> "" Then
            ' Val reads the leading digits and Str renders them, so "000012" becomes " 12"; text
            ' with no leading digits becomes 0.
            Stringasql = Stringasql & "and ([Tabella Bolle].[numero bolla] >= " & Str(Val(VnrDoc1.Text)) & " ) " & _
                                      "And ([Tabella Bolle].[numero bolla] <= " & Str(Val(VnrDoc2.Text)) & " ) "
        End If
        ' The document type is the bill's model, the grid's STipoDocumento column. The invoice
        ' number and date bounds have no column in [Tabella Bolle].
        If VTipDoc2.Text.Trim <> "" Then
            Stringasql = Stringasql & "and ([Tabella Bolle].[modello bolla] >= '" & Replace(VTipDoc1.Text, "'", "''") & "' ) " & _
                                      "And ([Tabella Bolle].[modello bolla] <= '" & Replace(VTipDoc2.Text, "'", "''") & "' ) "
        End If
        If (VDTADOC2.Text <> "") And VDTADOC2.Text <> "00.00.00" Then
            ' DataConv turns the dates into the literal form the query needs; the start date is
            ' the 1899 floor when none was entered.
            Stringasql = Stringasql & "and ([Tabella Bolle].[data bolla] >= " & DataConv(Dtadoc1) & " ) " & _
                                     "And ([Tabella Bolle].[data bolla] <= " & DataConv(Dtadoc2) & " ) "
        End If
        Stringasql = Stringasql & "ORDER BY [Tabella Bolle].[data bolla], [Tabella Bolle].[cod cliente]"
        ' Restores the size saved when the search panel was opened, so this expects SalvaWidth and
        ' SalvaHeight to have been set first.
        Me.Size = New System.Drawing.Size(SalvaWidth, SalvaHeight)
        BoXRicerca.Visible = False

        Call CompilaGriglia(Stringasql)

        Dim CriteriWhere(10) As String
        Dim ValoriDaSalvare(30) As String

        ' All 31 slots start as a single space so slots without a criterion are never empty; slot
        ' 0 and slots 11 to 30 stay that way.
        ValoriDaSalvare(0) = " "
        ValoriDaSalvare(1) = " "
        ValoriDaSalvare(2) = " "
        ValoriDaSalvare(3) = " "
        ValoriDaSalvare(4) = " "
        ValoriDaSalvare(5) = " "
        ValoriDaSalvare(6) = " "
        ValoriDaSalvare(7) = " "
        ValoriDaSalvare(8) = " "
        ValoriDaSalvare(9) = " "
        ValoriDaSalvare(10) = " "
        ValoriDaSalvare(11) = " "
        ValoriDaSalvare(12) = " "
        ValoriDaSalvare(13) = " "
        ValoriDaSalvare(14) = " "
        ValoriDaSalvare(15) = " "
        ValoriDaSalvare(16) = " "
        ValoriDaSalvare(17) = " "
        ValoriDaSalvare(18) = " "
        ValoriDaSalvare(19) = " "
        ValoriDaSalvare(20) = " "
        ValoriDaSalvare(21) = " "
        ValoriDaSalvare(22) = " "
        ValoriDaSalvare(23) = " "
        ValoriDaSalvare(24) = " "
        ValoriDaSalvare(25) = " "
        ValoriDaSalvare(26) = " "
        ValoriDaSalvare(27) = " "
        ValoriDaSalvare(28) = " "
        ValoriDaSalvare(29) = " "
        ValoriDaSalvare(30) = " "
        ' Slots 1 to 8 hold the document number, type, date and customer bounds in lower/upper
        ' pairs; the invoice fields are not stored.
        ValoriDaSalvare(1) = VnrDoc1.Text
        ValoriDaSalvare(2) = VnrDoc2.Text
        ValoriDaSalvare(3) = VTipDoc1.Text
        ValoriDaSalvare(4) = VTipDoc2.Text
        ValoriDaSalvare(5) = VDTADOC1.Text
        ValoriDaSalvare(6) = VDTADOC2.Text
        ValoriDaSalvare(7) = VCodCli1.Text
        ValoriDaSalvare(8) = VCodCli2.Text

        ' The two check boxes are stored as "1" or "0" in slots 9 and 10.
        If ChDaPagareVis.Checked Then
            ValoriDaSalvare(9) = "1"
        Else : ValoriDaSalvare(9) = "0"
        End If
        If ChPagatiVis.Checked Then
            ValoriDaSalvare(10) = "1"
        Else : ValoriDaSalvare(10) = "0"
        End If
        ListaCampi(0) = "FUSER"
        CriteriWhere(0) = "'" & User & "'"

        ListaCampi(1) = "FAPPLICAZ"
        CriteriWhere(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        ListaCampi(2) = "FPROGR"
        CriteriWhere(2) = Progressivo
        ' Uses the same key as SalvaStato, so the criteria land in this panel's CFGPANEL0F row.
        Call SQLAggiornaStringasql("CFGPANEL0F", ListaCampi, CriteriWhere, 2, ValoriDaSalvare, User, VTIPOAPPLICAZIONE.Text, Progressivo)
    End Sub
    ''' <summary>
    ''' Reads and replaces DBR, the connection that the grid query and the lookups here run on.
    ''' </summary>
    Public Property VConnection() As ADODB.Connection
        Get
            Return DBR
        End Get
        Set(ByVal value As ADODB.Connection)
            DBR = value
        End Set
    End Property
    Public XStringaSql As String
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
    ''' Exposes the Integer Progressivo as a String; the setter converts implicitly, so "3" becomes
    ''' 3 and non-numeric text throws InvalidCastException.
    ''' </summary>
    Public Property Vprogr() As String
        Get
            Return Progressivo
        End Get
        Set(ByVal value As String)
            Progressivo = value
        End Set
    End Property

    ''' <summary>
    ''' Sets only the flag and not Opacity; the next SalvaStato writes "T" or "V" from it.
    ''' </summary>
    Public Property VTrasparente As Boolean
        Get
            Return Trasparente
        End Get
        Set(ByVal value As Boolean)
            Trasparente = value
        End Set
    End Property
    ''' <summary>
    ''' Lets a caller seed the restore width as text, converted to Integer, before the search panel
    ''' is ever opened.
    ''' </summary>
    Public Property VSalvaWidth As String
        Get
            Return SalvaWidth
        End Get
        Set(ByVal value As String)
            SalvaWidth = value
        End Set
    End Property
    Public Property VSalvaHeight As String
        Get
            Return SalvaHeight
        End Get
        Set(ByVal value As String)
            SalvaHeight = value
        End Set
    End Property
    ''' <summary>
    ''' LocationChanged fires for each position change during a drag, so a move writes the state
    ''' many times rather than once.
    ''' </summary>
    Private Sub FormDOCUMENTI_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        Call SalvaStato()
    End Sub
End Class
