Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports MyStampaCrystal
Imports MyStampaCrystal.PDFToText
Imports Xunit

' FStampa as a caller shows it: its properties set, on rows this test writes, with its buttons clicked.
Public Class FStampaTest
    Implements IDisposable

    ''' <summary>
    ''' Builds a new temporary database from the schema plus these rows. RIGHEFATTURA feeds the
    ''' report. The ARCDOCTIPDOC0F row gives the sales document type its VENDITE folder. The
    ''' ARCDOC1F row already uses idRecord 41, so the archiving test expects its new row to get 42.
    ''' </summary>
    Private ReadOnly Db As ADODB.Connection = TestDb.Connect("Dati.mdb",
        "CREATE TABLE RIGHEFATTURA (Codice TEXT COLLATE NOCASE, Descrizione TEXT COLLATE NOCASE, Importo DOUBLE)",
        "INSERT INTO RIGHEFATTURA VALUES ('A1', 'Vite zincata', 12.5), ('B2', 'Dado cieco', 3)",
        "INSERT INTO ARCDOCTIPDOC0F VALUES ('DOCUMENTI DI VENDITA', 'VENDITE', 2)",
        "INSERT INTO ARCDOC1F (FTIPODOC, FCODICE, FDOCUMENTO, FDESCRIZIONE, idRecord) VALUES ('DOCUMENTI DI VENDITA', 'FT6', 'FT6.PDF', 'x', 41)")
    ''' <summary>
    ''' Connect builds "PROVIDER=...;Data Source=&lt;path&gt;;;...", so part 1 of the split is "Data
    ''' Source=/tmp/suite-test-x/Dati.mdb", and this yields "/tmp/suite-test-x/". The report, the
    ''' archive and the temporary attachments all live beside the database.
    ''' </summary>
    Private ReadOnly Dir As String = Path.GetDirectoryName(Db.ConnectionString.Split(";"c)(1).Replace("Data Source=", "")) & "/"
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own form and database.
    ''' </summary>
    Private ReadOnly F As New FStampa

    Public Sub New()
        ' The report declares two formulas, both empty. Only Titolo receives a value below.
        File.WriteAllLines(Dir & "Fattura.rpt", {"@Titolo=""""", "@Note="""""})
        F.VDBcrx = Db
        F.VdirStampe = Dir
        F.VNomeReport = "Fattura.rpt"
        F.VstringaSql = "SELECT Codice, Descrizione, Importo FROM RIGHEFATTURA ORDER BY Codice"
        F.VNumFormula = 1
        F.VNformulas(1) = "Titolo"
        ' The quotes are part of the value: the preview test expects the text Titolo: "FATTURA 7".
        F(1) = """FATTURA 7"""
        F.VdirArchiviati = Dir
        ' The document code and VCampo1..3 decide where the archived file goes
        ' (VENDITE\ROSSI\FT7.PDF) and what the archive rows hold.
        F.VCodiceDocumento = "FT7"
        F.VCampo1 = "ROSSI" : F.VCampo2 = "2024" : F.VCampo3 = "MILANO"
        ' The mail test listens on loopback port 25. In the failed-send theory nothing listens
        ' there.
        F.VSMTP = "127.0.0.1"
        F.VMyEmail = "ufficio@esempio.it" : F.VaEmail = "cliente@esempio.it"
        F.VOggetto = "Fattura 7" : F.VTesto = "In allegato la fattura."
    End Sub

    ''' <summary>
    ''' The form is disposed before the connection it was given is closed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        F.Dispose()
        Db.Close()
    End Sub

    ' Shows F modally and runs Azione on it; a timer hands every open form to Risposta meanwhile,
    ' so the dialogs the code opens (preview, mail form, message boxes) are answered. Those dialogs
    ' are disposed at the end: Mono's finalizer of an undisposed owned form fails once F is gone.
    Private Sub Esegui(Azione As Action, Risposta As Action(Of Form))
        ' Azione runs inside F's Shown handler, inside the modal loop. Its exception is kept here
        ' and rethrown only after ShowDialog has returned.
        Dim Errore As Exception = Nothing
        Dim Dialoghi As New HashSet(Of Form)
        ' A WinForms timer ticks on the UI thread, so it also fires while nested dialogs run their
        ' own modal loops.
        Using Orologio As New Timer With {.Interval = 200}
            AddHandler Orologio.Tick, Sub()
                                          ' The list is a snapshot because Risposta may close
                                          ' forms. The same form is handed over again on every
                                          ' tick while it stays open.
                                          For Each Dialogo In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot F).ToList()
                                              Dialoghi.Add(Dialogo)
                                              Risposta(Dialogo)
                                          Next
                                      End Sub
            ' The timer starts before Azione, so dialogs that Azione opens and waits on are
            ' already being answered.
            AddHandler F.Shown, Sub()
                                    Orologio.Start()
                                    Try
                                        Azione()
                                    Catch ex As Exception
                                        Errore = ex
                                    End Try
                                    ' Closing F ends ShowDialog, whether or not Azione threw.
                                    F.Close()
                                End Sub
            F.ShowDialog()
        End Using
        For Each Dialogo In Dialoghi
            Dialogo.Dispose()
        Next
        If Errore IsNot Nothing Then Throw New Exception("Azione", Errore)
    End Sub

    Private Shared Sub ChiudiAnteprima(Form As Form)
        If TypeOf Form Is Fanteprima Then Form.Close()
    End Sub

    <Fact>
    Public Sub AnteprimaShowsTheRowsAndTheFormula()
        Dim Testo As String = Nothing
        Esegui(Sub() F.Banteprima.PerformClick(),
               Sub(Form)
                   ' The viewer's text is read before the preview is closed.
                   If TypeOf Form Is Fanteprima Then Testo = CType(Form, Fanteprima).CrystalReportViewer1.Text : Form.Close()
               End Sub)
        Assert.Contains("Titolo: ""FATTURA 7""", Testo)
        ' The Importo of 12.5 is expected with a comma as the decimal separator.
        Assert.Contains("A1" & vbTab & "Vite zincata" & vbTab & "12,5", Testo)
        Assert.Contains("B2" & vbTab & "Dado cieco" & vbTab & "3", Testo)
        ' A plain preview, with archiving left unchecked, must not file the document.
        Assert.False(File.Exists(Dir & "VENDITE\ROSSI\FT7.PDF"))
    End Sub

    <Fact>
    Public Sub StampaPrintsTheReportOnTheDefaultPrinter()
        Dim Pagine As Integer() = Nothing
        ' Printed returns one page count for each new PDF in ~/PDF. One one-page file is expected,
        ' with the printer combo showing PDF.
        Esegui(Sub() Pagine = Printed(AddressOf F.Bstampa.PerformClick), AddressOf ChiudiAnteprima)
        Assert.Equal({1}, Pagine)
        Assert.Equal("PDF", F.ComboPRT.Text)
    End Sub

    <Fact>
    Public Sub EsportaWritesAPdfWhoseTextHoldsTheRows()
        Esegui(Sub()
                   F.Destinazione.Text = Dir & "Fattura.PDF"
                   F.Besporta.PerformClick()
               End Sub, AddressOf ChiudiAnteprima)
        ' The exported file is read back as text to check its content.
        Dim Testo = New ExtractPDF().ConvertToText(Dir & "Fattura.PDF", Nothing)
        Assert.Contains("FATTURA 7", Testo)
        Assert.Contains("Vite zincata", Testo)
        Assert.Contains("Dado cieco", Testo)
    End Sub

    <Fact>
    Public Sub AnteprimaWithArchiviaFilesTheDocumentAndItsRows()
        Esegui(Sub()
                   F.ChSIARCHIVIA.Checked = True
                   F.Banteprima.PerformClick()
               End Sub, AddressOf ChiudiAnteprima)
        ' ARCDOCTIPDOC0F: folder VENDITE, FFASCICOLO 2 = a subfolder named after FCAMPO1.
        Dim Archiviato = New ExtractPDF().ConvertToText(Dir & "VENDITE\ROSSI\FT7.PDF", Nothing)
        Assert.Contains("Vite zincata", Archiviato)
        Assert.Contains("FATTURA 7", Archiviato) ' the formula shown in the preview
        ' After the run, VDESCRFULLTEXT must also hold the text of the second row.
        Assert.Contains("Dado cieco", VDESCRFULLTEXT)
        Dim R As New ADODB.Recordset
        R.Open("SELECT FCODICE, FCAMPO1, FCAMPO2, FCAMPO3, FCAMPO4 FROM ARCDOC0F WHERE FTIPODOC = 'DOCUMENTI DI VENDITA'", Db, 1, 3)
        ' FCAMPO4, which the test never sets, is expected to be stored as a single space.
        Assert.Equal({"FT7", "ROSSI", "2024", "MILANO", " "}, Enumerable.Range(0, 5).Select(Function(i) R.Fields(i).Value))
        R.Close()
        R.Open("SELECT FDOCUMENTO, FDESCRIZIONE, idRecord FROM ARCDOC1F WHERE FCODICE = 'FT7'", Db, 1, 3)
        ' The description joins VCampo1, VCampo3 and VCampo2 in that order. idRecord is one above
        ' the seeded 41.
        Assert.Equal({"FT7.PDF", "ROSSI MILANO 2024", 42}, Enumerable.Range(0, 3).Select(Function(i) R.Fields(i).Value))
        R.Close()
    End Sub

    <Fact>
    Public Sub InviaMailTwiceSendsTheExportedDocumentEachTimeToTheSmtpServer()
        Dim Server As New TcpListener(IPAddress.Loopback, 25)
        Server.Start()
        ' Both sessions are accepted in turn on one background task, one for each click. Each
        ' session returns its whole transcript.
        Dim Ricevuti = Threading.Tasks.Task.Run(Function() {Smtp(Server), Smtp(Server)})
        Dim Allegati As New List(Of String)
        ' Caselle counts the non-mail boxes seen. Aperto keeps any failure to reopen the
        ' attachment.
        Dim Caselle = 0, Aperto As IOException = Nothing
        Try
            Esegui(Sub()
                       F.Bmail.PerformClick()
                       F.Bmail.PerformClick()
                   End Sub,
                   Sub(Form)
                       ' Tag marks a mail form as handled. Without it, the next tick would click
                       ' BINVIA again on the same open form.
                       If TypeOf Form Is FormMail AndAlso Form.Tag Is Nothing Then
                           Form.Tag = "inviata"
                           Allegati.Add(CType(Form, FormMail).txtAllegato.Text)
                           ' The click is queued on the form's thread instead of running inside
                           ' this Tick handler.
                           Form.BeginInvoke(New MethodInvoker(AddressOf CType(Form, FormMail).BINVIA.PerformClick))
                       ElseIf TypeOf Form IsNot FormMail Then
                           Caselle += 1
                           Try   ' the second box comes after InvioEMail has ended: the attachment it sent is closed
                               ' FileMode.Create on the sent attachment throws an IOException if
                               ' the file is still held. That exception is asserted absent below.
                               If Caselle = 2 Then File.Open(Dir & "Temp\FT7.PDF", FileMode.Create).Dispose()
                           Catch ex As IOException
                               Aperto = ex
                           End Try
                           Form.Close()   ' the message boxes that report the sending
                       End If
                   End Sub)
            ' Stopping the listener in Finally frees port 25 even when the wait or a dialog fails.
            Assert.True(Ricevuti.Wait(10000))
        Finally
            Server.Stop()
        End Try
        Assert.Null(Aperto)
        Assert.Equal({Dir & "Temp\FT7.PDF", Dir & "Temp\FT7.PDF"}, Allegati)
        For Each Posta In Ricevuti.Result
            Assert.Contains("RCPT TO:<cliente@esempio.it>", Posta)
            Assert.Contains("Subject: Fattura 7", Posta)
            ' The match ignores case. The attachment's encoded body must start right after its
            ' header.
            Assert.Matches("(?i)content-disposition: attachment; filename=""[^""]*FT7\.PDF""\s+JVBERi0", Posta)  ' a PDF file
        Next
    End Sub

    ' No recipient, or no SMTP server listening: the one message is the error, and the mail stays open.
    <Theory>
    <InlineData("")>
    <InlineData("cliente@esempio.it")>
    Public Sub AFailedSendIsShownAndTheMailStaysOpen(Destinatario As String)
        ' FormMail is used on its own and shown modeless, so the only modal window Modal sees is
        ' the message BINVIA raises.
        Using Mail As New FormMail
            Mail.txtFromEmail.Text = "ufficio@esempio.it"
            Mail.txtToEmail.Text = Destinatario
            Mail.Show()
            Dim Messaggi = Modal(AddressOf Mail.BINVIA.PerformClick)
            Assert.Single(Messaggi)
            ' A message containing REGOLARMENTE would count as a success report, so the single
            ' message must not contain it.
            Assert.DoesNotContain("REGOLARMENTE", Messaggi(0).ToUpper)
            Assert.True(Mail.Visible)
        End Using
    End Sub

    ' A page whose content stream can't be decoded is skipped; the text of the pages around it stays.
    <Fact>
    Public Sub ConvertToTextKeepsThePagesAroundOneItCannotRead()
        ' Page object n gets content stream object n + 3. For example, page 3 uses object 6, and
        ' its Length for "BT (Prima) Tj ET" is 16.
        Dim Pagina = Function(n As Integer, Filtro As String, Contenuto As String) $"{n} 0 obj<</Type/Page/Parent 2 0 R/MediaBox[0 0 200 200]/Contents {n + 3} 0 R>>endobj" & vbLf &
            $"{n + 3} 0 obj<</Length {Contenuto.Length}{Filtro}>>stream" & vbLf & Contenuto & vbLf & "endstream endobj" & vbLf
        ' Three pages; the middle one names the filter Ignoto, which its stream cannot be decoded
        ' with.
        File.WriteAllText(Dir & "Tre.pdf", "%PDF-1.4" & vbLf & "1 0 obj<</Type/Catalog/Pages 2 0 R>>endobj" & vbLf &
            "2 0 obj<</Type/Pages/Kids[3 0 R 4 0 R 5 0 R]/Count 3>>endobj" & vbLf &
            Pagina(3, "", "BT (Prima) Tj ET") & Pagina(4, "/Filter/Ignoto", "BT (Seconda) Tj ET") & Pagina(5, "", "BT (Terza) Tj ET") &
            "trailer<</Root 1 0 R>>" & vbLf & "%%EOF")
        Dim Testo = New ExtractPDF().ConvertToText(Dir & "Tre.pdf", Nothing)
        ' Only the readable pages are checked; the text of the middle page is not asserted.
        Assert.Contains("Prima", Testo)
        Assert.Contains("Terza", Testo)
    End Sub

    ' A minimal SMTP server for one client: answers every command and returns what it received.
    Private Shared Function Smtp(Server As TcpListener) As String
        Dim Dati As New Text.StringBuilder
        ' Disposing the client, stream, reader and writer ends the session once QUIT arrives or
        ' the client disconnects.
        Using Client = Server.AcceptTcpClient(), Flusso = Client.GetStream(), R As New StreamReader(Flusso), W As New StreamWriter(Flusso)
            ' SMTP replies end in CRLF. AutoFlush sends each reply at once, or the client would
            ' wait for it.
            W.NewLine = vbCrLf : W.AutoFlush = True
            ' The server speaks first, so the greeting goes out before any command is read.
            W.WriteLine("220 localhost")
            Dim Linea = R.ReadLine()
            Do Until Linea Is Nothing
                Dati.AppendLine(Linea)
                ' After DATA, every line up to the lone "." is recorded, headers and encoded
                ' attachment included; the assertions search these lines.
                If Linea.ToUpper = "DATA" Then
                    W.WriteLine("354 avanti")
                    Do Until Linea = "."
                        Linea = R.ReadLine()
                        Dati.AppendLine(Linea)
                    Loop
                    W.WriteLine("250 ok")
                ElseIf Linea.ToUpper = "QUIT" Then
                    W.WriteLine("221 ciao")
                    Exit Do
                Else
                    W.WriteLine("250 ok")
                End If
                Linea = R.ReadLine()
            Loop
        End Using
        Return Dati.ToString
    End Function

End Class
