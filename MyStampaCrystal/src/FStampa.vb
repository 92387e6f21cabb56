' Previews, prints, exports or mails a Crystal Reports report built from an SQL query, with
' optional formula overrides, and can archive the exported file in the ARCDOC0F and ARCDOC1F
' tables. Callers fill the properties in the Variables region before the form loads, and every
' button handler passes those values to Stampa. Stampa picks a branch from its Output string:
' "VIDEO" opens a preview, "STAMPA" prints and "ESPORTA" writes a file. The Destinazione text box
' carries state between steps: handlers put the target path in it before an export, and
' ArchiviaDocumento later cuts it down to a bare file name for the database row.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ADODB
Imports MyStampaCrystal.PDFToText
Imports itextsharp.text.pdf
Imports System.IO

Public Class FStampa


    ''' <summary>
    ''' Runs when the form opens and reads the document code, the three campo values and the archive
    ''' folder, so those properties must be set before the form is shown.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        For Each stampante As String In PrinterSettings.InstalledPrinters
            ' Scansionio tutte le stampanti installate
            ' e le aggiungo alla combo
            ComboPRT.Items.Add(stampante)

        Next
        ComboPRT.Text = StampantePredefinita()

        ' These six labels are matched word for word by the Select Case blocks in
        ' ArchiviaDocumento, Stampa, Command4_Click and Bmail_Click, so renaming one means
        ' changing all of them, or that format gets no extension or export type.
        exportTypesList.Items.Add("Arcobat PDF")
        exportTypesList.Items.Add("Excel")
        exportTypesList.Items.Add("Word")
        exportTypesList.Items.Add("RichText")
        exportTypesList.Items.Add("HTML 3.2")
        exportTypesList.Items.Add("HTML 4.0")
        exportTypesList.Text = "Arcobat PDF"

        VKeyDocumento.Text = pCodiceDocumento ' Questo dovra unicizzare il nome del doc generato
        ' The description uses the order campo1, campo3, campo2; for example "A", "B", "C" gives
        ' "A C B".
        VDESALLEGATO.Text = pcampo1 & " " & pcampo3 & " " & pcampo2

        DirDocumenti = VdirArchiviati

    End Sub

    ''' <summary>
    ''' Shows the preview and then, if archiving is ticked and a document code exists, archives the
    ''' same report as an exported file.
    ''' </summary>
    Private Sub Banteprima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Banteprima.Click

        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' The count is saved first because the VIDEO branch of Stampa resets pNumFormula to 0.
        ' Restoring it lets the export inside ArchiviaDocumento apply the same formula overrides.
        Dim NumFormulaAnteprima As Integer = pNumFormula
        Stampa(pNomeReport, pStringaSql, "VIDEO", pKformulas, pNformulas, pNumFormula)
        Windows.Forms.Cursor.Current = Cursors.Arrow
        If ChSIARCHIVIA.Checked = True And pCodiceDocumento.Trim <> "" Then
            pNumFormula = NumFormulaAnteprima
            ArchiviaDocumento()
            pNumFormula = 0
        End If

    End Sub


    ''' <summary>
    ''' Archives the current report in this order: check the query has rows, write or update the
    ''' header row, build the folder, export the file, pull text from a PDF, then write or update
    ''' the detail row. The header row is written before the export, so it exists even if the export
    ''' later fails.
    ''' </summary>
    Sub ArchiviaDocumento()

        Dim VTIPDOC As ARCDOCTIPDOC0F
        Dim tipodoc, estensione, documentoOut, DocumentoPDF, NomeDoc As String
        Dim CTrovato As Integer
        Dim ss As String

        ' The default ".PDF" stays in place when the format text matches none of the cases below.
        estensione = ".PDF"
        ' This type key goes into FTIPODOC for both tables. MuoveARCDOC0FVF and MuoveARCDOC1FVF
        ' write the same literal themselves, so the three must stay the same.
        documentoOut = "DOCUMENTI DI VENDITA"

        VDESALLEGATO.Text = NoNULL(VDESALLEGATO.Text, "A")
        VKeyDocumento.Text = NoNULL(VKeyDocumento.Text, "A")

        Select Case exportTypesList.Text
            Case "Arcobat PDF"
                estensione = ".PDF"
            Case "Excel"
                estensione = ".XLS"
            Case "Word"
                estensione = ".DOC"
            Case "RichText"
                estensione = ".RTF"
            Case "HTML 3.2"
                estensione = ".HTML"
            Case "HTML 4.0"
                estensione = ".HTML"
        End Select

        ' A query returning no rows produces no export, so nothing is archived.
        If pStringaSql.Trim <> "" Then
            T.Open(pStringaSql, DBcrx, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            Dim SenzaRighe As Boolean = T.EOF Or T.BOF
            T.Close()
            If SenzaRighe Then Exit Sub
        End If
        ' Each key value carries its own quotes and has any single quote doubled, because
        ' SQLScrivi pastes values into the WHERE clause unchanged; for example O'Neil becomes
        ' 'O''Neil'. KnrKEy 1 uses entries 0 and 1.
        Kcampo(0) = "FTIPODOC"
        Kvalore(0) = "'" & documentoOut & "'"
        Kcampo(1) = "FCODICE"
        Kvalore(1) = "'" & Replace(VKeyDocumento.Text, "'", "''") & "'"
        SQLScrivi("ARCDOC0F", Kcampo, Kvalore, 1)
        VTIPDOC = New ARCDOCTIPDOC0F(documentoOut)

        ' The code is appended straight after the returned folder, so that folder needs a trailing
        ' backslash for the file to land inside it.
        tipodoc = StringaDirDocumenti(documentoOut, VKeyDocumento.Text)
        If Not System.IO.Directory.Exists(tipodoc) Then
            System.IO.Directory.CreateDirectory(tipodoc)
        End If
        ' Stampa's ESPORTA branch reads its target path from this text box, so it must hold the
        ' full path before the call.
        Destinazione.Text = tipodoc & VKeyDocumento.Text & estensione
        Stampa(pNomeReport, pStringaSql, "ESPORTA", pKformulas, pNformulas, pNumFormula)


        DocumentoPDF = Destinazione.Text
        NomeDoc = Destinazione.Text

        ' Keeps only the file name. For example, "D:\Arc\X\F123.PDF" has its last backslash at
        ' index 8, so the substring from 9 with length 8 is "F123.PDF". With no backslash, or one
        ' only at index 0, the name becomes empty.
        CTrovato = NomeDoc.LastIndexOf("\")
        If CTrovato > 0 Then
            NomeDoc = NomeDoc.Substring(CTrovato + 1, NomeDoc.Length - (CTrovato + 1))
        Else
            NomeDoc = ""
        End If
        ' From here on Destinazione holds only the file name; MuoveARCDOC1FVF reads it from here
        ' into FDOCUMENTO.
        Destinazione.Text = NomeDoc
        Select Case estensione

            ' Text is pulled from the full path kept in DocumentoPDF, because Destinazione no
            ' longer holds it. Other formats get a single space.
            Case ".PDF"
                ss = Application.StartupPath()

                Dim objPdf As New ExtractPDF()
                VDESCRFULLTEXT = objPdf.ConvertToText(DocumentoPDF, Nothing)
            Case Else
                VDESCRFULLTEXT = " "

        End Select


        VDESALLEGATO.Text = NoNULL(VDESALLEGATO.Text, "A")

        ' The detail row is matched on type, code and file name, so KnrKEy 2 uses entries 0 to 2.
        Kcampo(0) = "FTIPODOC"
        Kvalore(0) = "'" & documentoOut & "'"
        Kcampo(1) = "FCODICE"
        Kvalore(1) = "'" & Replace(VKeyDocumento.Text, "'", "''") & "'"
        Kcampo(2) = "FDOCUMENTO"
        Kvalore(2) = "'" & Replace(Destinazione.Text, "'", "''") & "'"


        SQLScrivi("ARCDOC1F", Kcampo, Kvalore, 2)

    End Sub


    ''' <summary>
    ''' Runs one of three outputs for the report file named relative to pdirStampe; any other Output
    ''' value does nothing. The formula arrays are 1-based: entries 1 to Numformula are used and
    ''' entry 0 is ignored.
    ''' </summary>
    Public Sub Stampa(ByRef ReportFile As String, ByRef sql As String, ByRef Output As String, ByRef KFormulas() As String, ByRef Nformulas() As String, ByRef Numformula As Integer)


        Select Case Output

            Case "VIDEO"

                ' The preview branch passes no arguments to ApriAnteprima, so it hands over the
                ' report path, the query and the formula overrides through REPORTFILESTAMPA,
                ' sqlSTAMPA and the x arrays.
                If Numformula <> 0 Then
                    pNumFormula = Numformula
                    For Indice As Integer = 1 To Numformula
                        xKformulas(Indice) = KFormulas(Indice)
                        xNformulas(Indice) = Nformulas(Indice)

                    Next
                Else

                    pNumFormula = 0
                    Array.Clear(xKformulas, 0, xKformulas.Length)
                    Array.Clear(xNformulas, 0, xNformulas.Length)

                End If
                REPORTFILESTAMPA = pdirStampe & ReportFile
                sqlSTAMPA = sql
                Call ApriAnteprima()
                ' The count is reset so a later call does not inherit these overrides; this is why
                ' Banteprima_Click saves it before calling.
                pNumFormula = 0
                Array.Clear(xKformulas, 0, xKformulas.Length)


            ' The query is opened first, and the method leaves without printing when it returns no
            ' rows. Leaving from inside Try still runs Finally, which closes and disposes the
            ' report. With an empty query, the report is loaded and printed without SetDataSource.
            Case "STAMPA"

                REPORTFILESTAMPA = pdirStampe & ReportFile
                Dim report As New ReportDocument()
                Dim file1 As String
                file1 = REPORTFILESTAMPA
                Try
                If sql.Trim <> "" Then
                    T.Open(sql, DBcrx, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    If T.EOF Or T.BOF Then
                        T.Close()
                        Exit Sub
                    End If
                End If
                report.Load(file1)
                If sql.Trim <> "" Then
                    report.SetDataSource(T)
                End If

                Dim Formule As FormulaFieldDefinitions
                Dim singleFormula As FormulaFieldDefinition
                Dim s As String
                Dim indice1, indice2 As Integer
                Formule = report.DataDefinition.FormulaFields


                ' For each override from 1 to N, every formula field is scanned, and each field
                ' whose name equals Nformulas(i) gets KFormulas(i) as its text. For example,
                ' Nformulas(1) = "Titolo" with KFormulas(1) = "'Fattura'" sets that formula. A
                ' name that matches no field is ignored.
                If Numformula >= 1 Then
                    For indice1 = 1 To Numformula

                        For indice2 = 0 To Formule.Count - 1
                            singleFormula = Formule.Item(indice2)
                            s = singleFormula.Name
                            If s = Nformulas(indice1) Then

                                Formule.Item(indice2).Text = KFormulas(indice1)
                            End If
                        Next

                    Next

                End If
                ' Prints to the printer named in the combo, with the copy count from VnumeroCopie,
                ' uncollated; start and end page 0 mean all pages.
                report.PrintOptions.PrinterName = ComboPRT.Text
                report.PrintToPrinter(CType(VnumeroCopie.Value, Integer), False, 0, 0)

                ' T is closed here on success. The State check in Finally stops it being closed a
                ' second time, and still closes it if an error happened while it was open.
                If sql.Trim <> "" Then
                    T.Close()
                End If
                Finally
                    If sql.Trim <> "" AndAlso T.State <> ADODB.ObjectStateEnum.adStateClosed Then T.Close()
                    report.Close()
                    report.Dispose()
                End Try
                pNumFormula = 0
                Array.Clear(xKformulas, 0, xKformulas.Length)

            ' Loads data and applies formulas the same way as STAMPA, then exports to disk instead
            ' of printing.
            Case "ESPORTA"

                REPORTFILESTAMPA = pdirStampe & ReportFile
                Dim report As New ReportDocument()
                Dim file1 As String
                file1 = REPORTFILESTAMPA
                Try
                If sql.Trim <> "" Then
                    T.Open(sql, DBcrx, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    If T.EOF Or T.BOF Then
                        T.Close()
                        Exit Sub
                    End If
                End If
                report.Load(file1)
                If sql.Trim <> "" Then
                    report.SetDataSource(T)
                End If

                Dim Formule As FormulaFieldDefinitions
                Dim singleFormula As FormulaFieldDefinition
                Dim s As String
                Dim indice1, indice2 As Integer
                Formule = report.DataDefinition.FormulaFields


                If Numformula >= 1 Then
                    For indice1 = 1 To Numformula

                        For indice2 = 0 To Formule.Count - 1
                            singleFormula = Formule.Item(indice2)
                            s = singleFormula.Name
                            If s = Nformulas(indice1) Then

                                Formule.Item(indice2).Text = KFormulas(indice1)
                            End If
                        Next

                    Next

                End If


                ' The options are held as Object, so their members are resolved at run time. The
                ' file name comes from Destinazione.Text, which Command4_Click, Bmail_Click or
                ' ArchiviaDocumento set before calling.
                Dim myDiskOpts As Object = New CrystalDecisions.Shared.DiskFileDestinationOptions

                Dim myObjExportOptions As Object = report.ExportOptions
                myDiskOpts.DiskFileName = Destinazione.Text

                ' A label not listed here leaves the report's existing export format unchanged.
                Select Case exportTypesList.Text
                    Case "Arcobat PDF"
                        myObjExportOptions.ExportFormatType = ExportFormatType.PortableDocFormat
                    Case "Excel"
                        myObjExportOptions.ExportFormatType = ExportFormatType.Excel
                    Case "Word"
                        myObjExportOptions.ExportFormatType = ExportFormatType.WordForWindows
                    Case "RichText"
                        myObjExportOptions.ExportFormatType = ExportFormatType.RichText
                    Case "HTML 3.2"
                        myObjExportOptions.ExportFormatType = ExportFormatType.HTML32
                    Case "HTML 4.0"
                        myObjExportOptions.ExportFormatType = ExportFormatType.HTML40
                End Select
                myObjExportOptions.ExportDestinationType = ExportDestinationType.DiskFile

                myObjExportOptions.ExportDestinationOptions = myDiskOpts
                report.Export(myObjExportOptions)

                If sql.Trim <> "" Then
                    T.Close()
                End If
                Finally
                    If sql.Trim <> "" AndAlso T.State <> ADODB.ObjectStateEnum.adStateClosed Then T.Close()
                    report.Close()
                    report.Dispose()
                End Try
                pNumFormula = 0
                Array.Clear(xKformulas, 0, xKformulas.Length)
                ' DoEvents lets the form repaint before the optional open. When called from
                ' ArchiviaDocumento, Destinazione still holds the full path at this point, because
                ' it is cut down only after Stampa returns.
                Application.DoEvents()
                If ChAPRI.Checked = True Then
                    ' UseShellExecute opens the exported file with whatever program the system
                    ' associates with its extension.
                    Dim Aprifile As New Process()

                    Aprifile.StartInfo.FileName = Destinazione.Text
                    Aprifile.StartInfo.UseShellExecute = True
                    Aprifile.Start()

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Prints using the current properties, the selected printer and the copy count.
    ''' </summary>
    Private Sub Bstampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bstampa.Click

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Stampa(pNomeReport, pStringaSql, "STAMPA", pKformulas, pNformulas, pNumFormula)
        Windows.Forms.Cursor.Current = Cursors.Arrow

    End Sub



    Private Sub BFINE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BFINE.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Exports to whatever path Destinazione currently holds, usually one built by Command4_Click.
    ''' </summary>
    Private Sub Besporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Besporta.Click

        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Stampa(pNomeReport, pStringaSql, "ESPORTA", pKformulas, pNformulas, pNumFormula)
        Windows.Forms.Cursor.Current = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Builds the export path from the chosen folder plus a fixed file name for each format; for
    ''' example "C:\Out" with PDF gives "C:\Out\DocumentoPDF.PDF". The dialog's result is not
    ''' checked, so the path is built from whatever SelectedPath holds.
    ''' </summary>
    Private Sub Command4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command4.Click

        FolderBrowserDialog.ShowNewFolderButton = True
        FolderBrowserDialog.ShowDialog()
        Select Case exportTypesList.Text
            Case "Arcobat PDF"
                Destinazione.Text = FolderBrowserDialog.SelectedPath & "\DocumentoPDF.PDF"
            Case "Excel"
                Destinazione.Text = FolderBrowserDialog.SelectedPath & "\Excel.xls"
            Case "Word"
                Destinazione.Text = FolderBrowserDialog.SelectedPath & "\Word.doc"
            Case "RichText"
                Destinazione.Text = FolderBrowserDialog.SelectedPath & "\RichTextFormat.rtf"
            Case "HTML 3.2"
                Destinazione.Text = FolderBrowserDialog.SelectedPath & "\html32.html"
            Case "HTML 4.0"
                Destinazione.Text = FolderBrowserDialog.SelectedPath & "\html40.html"
        End Select

    End Sub

    ''' <summary>
    ''' Exports to a Temp folder under the archive folder and then opens the mail form with the file
    ''' attached. For example, "D:\Arc\" + "Temp\" + "F123" + ".PDF" gives "D:\Arc\Temp\F123.PDF",
    ''' so pDirArchiviati needs a trailing backslash. HTML formats use ".htm" here but ".HTML" when
    ''' archiving.
    ''' </summary>
    Private Sub Bmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bmail.Click
        Dim estensione As String


        Destinazione.Text = pDirArchiviati & "Temp\" & VKeyDocumento.Text
        If Not System.IO.Directory.Exists(pDirArchiviati & "Temp\") Then
            System.IO.Directory.CreateDirectory(pDirArchiviati & "Temp\")
        End If

        estensione = exportTypesList.Text

        Select Case estensione
            Case "Arcobat PDF"
                Destinazione.Text = Destinazione.Text & ".PDF"
            Case "Excel"
                Destinazione.Text = Destinazione.Text & ".XLS"
            Case "Word"
                Destinazione.Text = Destinazione.Text & ".DOC"
            Case "RichText"
                Destinazione.Text = Destinazione.Text & ".RTF"
            Case "HTML 3.2"
                Destinazione.Text = Destinazione.Text & ".htm"
            Case "HTML 4.0"
                Destinazione.Text = Destinazione.Text & ".htm"
        End Select

        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Stampa(pNomeReport, pStringaSql, "ESPORTA", pKformulas, pNformulas, pNumFormula)
        Application.DoEvents()
        ApriFormMail()
        Windows.Forms.Cursor.Current = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies the sender, recipients, subject, text and attachment path into FormMail, shows it as
    ''' a modal dialog and disposes it once it closes.
    ''' </summary>
    Sub ApriFormMail()
        Dim Formmail As New FormMail
        With Formmail
            .txtFromEmail.Text = pMyEmail
            .txtToEmail.Text = paEmail
            .txtCcEmail.Text = pCCeMAIL
            .txtCcnEmail.Text = pCCNeMAIL
            .txtOggetto.Text = pOGGETTO
            .txtMessaggio.Text = pTESTO
            .txtAllegato.Text = Destinazione.Text
        End With
        Formmail.ShowDialog()
        Formmail.Dispose()

    End Sub

    ''' <summary>
    ''' Updates a matching row, or adds one if none matches. The WHERE clause always includes
    ''' KCampo(0) and then entries 1 to KnrKEy, stopping at the first blank field name. Values are
    ''' pasted in as given, so callers must supply the quotes. For example, ARCDOC0F with KnrKEy 1
    ''' yields "Where (ARCDOC0F.FTIPODOC = '...' ) And (ARCDOC0F.FCODICE = '...' )".
    ''' </summary>
    Public Sub SQLScrivi(ByRef TableToopen As String, ByRef KCampo() As String, ByRef KValore() As String, ByRef KnrKEy As Integer)

        Dim strsql As String = ""
        strsql = "Select " & TableToopen & ".* From " & TableToopen & " Where (" & TableToopen & "." & KCampo(0) & " = " & KValore(0) & " ) "

        If KnrKEy > 0 Then
            For i = 1 To KnrKEy
                If Trim(KCampo(i)) <> "" Then
                    strsql = strsql & " And (" & TableToopen & "." & KCampo(i) & " = " & KValore(i) & " ) "
                Else
                    Exit For
                End If

            Next
        End If

        T1.Open(strsql, DBcrx, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Try
        ' MoveFirst is called only on a non-empty result. An EOF or BOF result after that means no
        ' match, so a new row is added.
        If Not (T1.EOF And T1.BOF) Then
            T1.MoveFirst()
        End If
        If T1.EOF Or T1.BOF Then

            T1.AddNew()

        End If
        ' Only these two tables have a field mover; any other table name reaches Update with no
        ' fields set.
        Select Case TableToopen
            Case "ARCDOC0F"
                MuoveARCDOC0FVF()
            Case "ARCDOC1F"
                MuoveARCDOC1FVF()
        End Select
        T1.Update()
        Finally
            ' If Update failed, the pending edit is cancelled so Close does not run on a
            ' half-edited row.
            If T1.EditMode <> ADODB.EditModeEnum.adEditNone Then T1.CancelUpdate()
            T1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Sets the header key and campo1 to campo3. On an existing row it also overwrites FCAMPO4 to
    ''' FCAMPO16 with a single space.
    ''' </summary>
    Sub MuoveARCDOC0FVF()


        With Me
            T1.Fields.Item("FTIPODOC").Value = "DOCUMENTI DI VENDITA"
            T1.Fields.Item("FCODICE").Value = VKeyDocumento.Text
            T1.Fields.Item("FCAMPO16").Value = " "
            T1.Fields.Item("FCAMPO15").Value = " "
            T1.Fields.Item("FCAMPO14").Value = " "
            T1.Fields.Item("FCAMPO13").Value = " "
            T1.Fields.Item("FCAMPO12").Value = " "
            T1.Fields.Item("FCAMPO11").Value = " "
            T1.Fields.Item("FCAMPO10").Value = " "
            T1.Fields.Item("FCAMPO9").Value = " "
            T1.Fields.Item("FCAMPO8").Value = " "
            T1.Fields.Item("FCAMPO7").Value = " "
            T1.Fields.Item("FCAMPO6").Value = " "
            T1.Fields.Item("FCAMPO5").Value = " "
            T1.Fields.Item("FCAMPO4").Value = " "
            T1.Fields.Item("FCAMPO3").Value = pcampo3
            T1.Fields.Item("FCAMPO2").Value = pcampo2
            T1.Fields.Item("FCAMPO1").Value = pcampo1

        End With
    End Sub
    ''' <summary>
    ''' idRecord is recomputed even when an existing row matched, so re-archiving the same document
    ''' gives that row a new number.
    ''' </summary>
    Sub MuoveARCDOC1FVF()
        With Me
            T1.Fields.Item("FTIPODOC").Value = "DOCUMENTI DI VENDITA"
            T1.Fields.Item("FCODICE").Value = .VKeyDocumento.Text
            T1.Fields.Item("FDOCUMENTO").Value = .Destinazione.Text
            T1.Fields.Item("FDESCRIZIONE").Value = .VDESALLEGATO.Text
            T1.Fields.Item("idRecord").Value = LastRecordNumber()

        End With

    End Sub


    ''' <summary>
    ''' Returns the highest idRecord up to 9999999999, plus one; for example, a highest value of 41
    ''' returns 42. An empty table returns 1 and also sets XsiChain to False.
    ''' </summary>
    Public Function LastRecordNumber() As Object
        Dim Tcos As New Recordset
        Dim strSql As String

        strSql = "SELECT ARCDOC1F.idRecord FROM ARCDOC1F WHERE (idRecord <= 9999999999 )"
        strSql = strSql & " Order By idRecord Desc"

        Tcos.Open(strSql, DBcrx, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        If Not (Tcos.EOF And Tcos.BOF) Then
            Tcos.MoveFirst()
        End If
        If Tcos.EOF Or Tcos.BOF Then
            XsiChain = False
            LastRecordNumber = 1
        Else
            LastRecordNumber = Tcos.Fields("idRecord").Value + 1
        End If
        Tcos.Close()
    End Function

    ''' <summary>
    ''' Reads the first row matching the same kind of WHERE clause that SQLScrivi builds. With no
    ''' match, Field(0) to Field(Num) are set to a single space and XsiChain to False. With a match,
    ''' only MuoviField "FI" copies values, and any other code leaves Field untouched.
    ''' </summary>
    Public Sub SQLLeggi(ByVal TableToopen As String, ByRef KCampo() As String, ByRef KValore() As String, ByRef KnrKEy As Integer, ByRef MuoviField As String, ByRef Num As Integer)

        Dim strsql As String = ""
        strsql = "Select " & TableToopen & ".* From " & TableToopen & " Where (" & TableToopen & "." & KCampo(0) & " = " & KValore(0) & " ) "

        If KnrKEy > 0 Then
            For i = 1 To KnrKEy
                If Trim(KCampo(i)) <> "" Then
                    strsql = strsql & " And (" & TableToopen & "." & KCampo(i) & " = " & KValore(i) & " ) "
                Else
                    Exit For
                End If

            Next
        End If

        T1.Open(strsql, DBcrx, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not (T1.EOF And T1.BOF) Then
            T1.MoveFirst()
        End If
        If T1.EOF Or T1.BOF Then
            XsiChain = False
            For X = 0 To Num
                Field(X) = " "
            Next
        Else
            Select Case MuoviField
                Case "FI"
                    MuoviFVField(Num)
            End Select

        End If
        T1.Close()

    End Sub
    ''' <summary>
    ''' Clears the whole Field array and then copies columns 0 to Num by position; for example, Num
    ''' 2 copies the first three columns. DBNull columns stay as Nothing after the clear. Num must
    ''' be smaller than the column count.
    ''' </summary>
    Sub MuoviFVField(ByRef Num As Integer)

        Array.Clear(Field, 0, Field.Length)
        For X = 0 To Num
            If Not IsDBNull(T1.Fields(X).Value) Then
                Field(X) = T1.Fields(X).Value
            End If

        Next
        Exit Sub

On_Error:
        Resume Next
    End Sub

#Region "Variables"

    ''' <summary>
    ''' These properties wrap variables that Form_Load, Stampa and ArchiviaDocumento read, so they
    ''' must be set before the form is shown.
    ''' </summary>
    Property VDBcrx() As ADODB.Connection
        Get
            VDBcrx = DBcrx
        End Get
        Set(ByVal Value As ADODB.Connection)
            DBcrx = Value
        End Set
    End Property

    Property VstringaSql() As String
        Get
            VstringaSql = pStringaSql
        End Get
        Set(ByVal Value As String)
            pStringaSql = Value
        End Set
    End Property

    Property VNomeReport() As String
        Get
            VNomeReport = pNomeReport
        End Get
        Set(ByVal Value As String)
            pNomeReport = Value
        End Set
    End Property

    Property VdirStampe() As String
        Get
            VdirStampe = pdirStampe
        End Get
        Set(ByVal Value As String)
            pdirStampe = Value
        End Set
    End Property

    Property VdirArchiviati() As String
        Get
            VdirArchiviati = pDirArchiviati
        End Get
        Set(ByVal Value As String)
            pDirArchiviati = Value
        End Set
    End Property

    ''' <summary>
    ''' As the default property, form(i) = "text" sets override text i. It pairs with VNformulas(i)
    ''' for the formula name and VNumFormula for the count, and Stampa reads entries starting at 1.
    ''' </summary>
    Default Property Vformulas(ByVal Index As Integer) As String
        Get
            Vformulas = pKformulas(Index)
        End Get
        Set(ByVal Value As String)
            pKformulas(Index) = Value
        End Set
    End Property

    Property VNformulas(ByVal Index As Integer) As String
        Get
            VNformulas = pNformulas(Index)
        End Get
        Set(ByVal Value As String)
            pNformulas(Index) = Value
        End Set
    End Property

    Property VNumFormula() As Integer
        Get
            VNumFormula = pNumFormula
        End Get
        Set(ByVal Value As Integer)
            pNumFormula = Value
        End Set
    End Property


#Region "Variabili di Invio MAIL"
    ''' <summary>
    ''' The mail properties below are copied into FormMail by ApriFormMail when the mail button is
    ''' used.
    ''' </summary>
    Property VSMTP() As String

        Get
            VSMTP = pSMTP
        End Get
        Set(ByVal Value As String)
            pSMTP = Value
        End Set
    End Property

    Property VMyEmail() As String
        Get
            VMyEmail = pMyEmail
        End Get
        Set(ByVal Value As String)
            pMyEmail = Value
        End Set
    End Property

    Property VaEmail() As String
        Get
            VaEmail = paEmail
        End Get
        Set(ByVal Value As String)
            paEmail = Value
        End Set
    End Property
    Property VccEmail() As String
        Get
            VccEmail = pCCeMAIL
        End Get
        Set(ByVal Value As String)
            pCCeMAIL = Value
        End Set
    End Property
    Property VccnEmail() As String
        Get
            VccnEmail = pCCNeMAIL
        End Get
        Set(ByVal Value As String)
            pCCNeMAIL = Value
        End Set
    End Property

    Property VOggetto() As String

        Get
            VOggetto = pOGGETTO
        End Get
        Set(ByVal Value As String)
            pOGGETTO = Value
        End Set
    End Property

    Property VTesto() As String

        Get
            VTesto = pTESTO
        End Get
        Set(ByVal Value As String)
            pTESTO = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The document code becomes the export file name, the FCODICE key in both tables and the Temp
    ''' file name for mail; Stampa and archiving need it set before load.
    ''' </summary>
    Property VCodiceDocumento() As String
        Get
            VCodiceDocumento = pCodiceDocumento
        End Get
        Set(ByVal Value As String)
            pCodiceDocumento = Value
        End Set
    End Property

    ''' <summary>
    ''' The three campo values fill FCAMPO1 to FCAMPO3 of the header row and make up the description
    ''' shown in VDESALLEGATO.
    ''' </summary>
    Property VCampo1() As String
        Get
            VCampo1 = pcampo1
        End Get
        Set(ByVal Value As String)
            pcampo1 = Value
        End Set
    End Property
    Property VCampo2() As String
        Get
            VCampo2 = pcampo2
        End Get
        Set(ByVal Value As String)
            pcampo2 = Value
        End Set
    End Property
    Property VCampo3() As String
        Get
            VCampo3 = pcampo3
        End Get
        Set(ByVal Value As String)
            pcampo3 = Value
        End Set
    End Property

#End Region


End Class
