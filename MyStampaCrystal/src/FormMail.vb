Option Strict Off
Option Explicit On
Imports System.Net.Mail
Friend Class FormMail
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds and sends the message from the form fields and returns True once it is sent. An
    ''' address or SMTP error is shown and returns False; other errors reach the caller.
    ''' </summary>
    Public Function InvioEMail() As Boolean

        Dim mailObj As New MailMessage
        Dim smtp As SmtpClient
        Cursor.Current = Cursors.WaitCursor

        ' Prendiamo il path dei file allegati
        Dim VarAttachment = txtAllegato.Text
        Dim password As String
        Dim smtpPort As Integer = 25

        smtp = New SmtpClient(pSMTP, smtpPort)
        Dim username As String = ""
        password = ""
        If username.Trim <> "" And password.Trim <> "" Then

            Dim SMTPUserInfo As System.Net.NetworkCredential = New System.Net.NetworkCredential(username, password)
            smtp.UseDefaultCredentials = True
            smtp.Credentials = SMTPUserInfo
        End If
        ' Imposta destinatario e mittente
        Try
        With mailObj
            .To.Clear()
            ' An empty or malformed address throws here and is shown below. Several addresses may
            ' be given separated by commas.
            .To.Add(txtToEmail.Text)
            If txtCcEmail.Text.Trim <> "" Then
                .CC.Add(txtCcEmail.Text)
            End If
            If txtCcnEmail.Text.Trim <> "" Then
                .Bcc.Add(txtCcnEmail.Text)
            End If

            .From = New MailAddress(txtFromEmail.Text)
            .Body = txtMessaggio.Text
            .Subject = txtOggetto.Text
            .IsBodyHtml = False
            ' A path to a missing file is skipped without notice, so the mail goes out without an
            ' attachment.
            If VarAttachment.Trim <> "" AndAlso System.IO.File.Exists(VarAttachment) Then
                .Attachments.Add(New Attachment(VarAttachment))
            End If

            ' VERIFICA DELL'AVVENUTA CONSEGNA
            .DeliveryNotificationOptions = DeliveryNotificationOptions.OnSuccess
        End With
            ' With both values empty, the logged-on Windows account's credentials are passed to
            ' the server.
            If username.Trim = "" And password.Trim = "" Then
                smtp.Credentials = System.Net.CredentialCache.DefaultNetworkCredentials
            End If
            ' Invio messaggio
            smtp.Send(mailObj)
            System.Windows.Forms.Application.DoEvents()
            Cursor.Current = Cursors.Arrow
            MsgBox("INVIO MAIL TERMINATO REGOLARMENTE")
            InvioEMail = True
        Catch err As Exception When TypeOf err Is SmtpException OrElse TypeOf err Is FormatException OrElse TypeOf err Is ArgumentException
            MsgBox(err.Message)
        Finally
            mailObj.Attachments.Dispose()   ' under Mono, MailMessage.Dispose leaves the attached file open
            mailObj.Dispose()
        End Try
    End Function

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        Dim VarAttachment As System.Windows.Forms.OpenFileDialog
        VarAttachment = New System.Windows.Forms.OpenFileDialog()
        VarAttachment.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' Cancelling leaves FileName empty, which clears txtAllegato so no attachment is sent.
        VarAttachment.ShowDialog(Me)
        Dim NomeAlle As String = VarAttachment.FileName
        txtAllegato.Text = NomeAlle

    End Sub

    Private Sub BESCI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BESCI.Click
        Me.Close()
    End Sub

    Private Sub BINVIA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BINVIA.Click
        If Not InvioEMail() Then Exit Sub
        MsgBox("Invio Mail terminato regolarmente")
        Me.Close()
    End Sub
End Class
