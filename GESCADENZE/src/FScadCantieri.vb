' Maintains the site-deadline records of table SCADENZIARIO0F on a form, keyed by the number in
' VNrScadenza. On load, the type list is filled with the descriptions of the TABELLE0F rows of
' type CANTIERE. A record is loaded by pressing Enter in the number box or by choosing a row in
' the search dialog. Saving first runs ControllaCampi to check and normalize the fields. Deleting
' asks for confirmation and then clears the form. Before each read, write or delete, the key name
' and value are placed in slot 0 of Kcampo and Kvalore.
Imports GESCADENZE.Module1
Imports ADODB
Imports MyRicerca

Public Class FScadCantieri
  ''' <summary>
  ''' Declared WithEvents so that the CambiaProperty handler below stays attached; a new dialog is
  ''' assigned here on every search.
  ''' </summary>
  Private WithEvents MyRicerca As MyRicerca.FRicerca

  ''' <summary>
  ''' Copies each non-blank returned string into its target control; only when the first target is
  ''' VNrScadenza is the chosen record then read.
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
    Select Case e.ValoreNomeCampo.Name
      Case "VNrScadenza"
        CodificaCampi()
    End Select
  End Sub

  Private Sub FNonConf_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    '===============
    Bcerca.Image = Image.FromFile(ServerDir & "ICO\ricerca.png")

    BFINE.Image = Image.FromFile(ServerDir & "ICO\fine.png")
    BREGISTRA.Image = Image.FromFile(ServerDir & "ICO\registra.png")
    BNUOVO.Image = Image.FromFile(ServerDir & "ICO\nuovo.png")
    BCANCELLA.Image = Image.FromFile(ServerDir & "ICO\cancella.png")

    Bstampa.Image = Image.FromFile(ServerDir & "ICO\stampa.png")

    Dim StringaSQL As String = "Select TABELLE0F.* From TABELLE0F WHERE TABELLE0F.Ttipo = 'CANTIERE' Order by TTIPO, TKEY"
    TD1.Open(StringaSQL, DB1, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
    ' MoveFirst runs only when the recordset has rows; with none, the loop is skipped and the list
    ' stays empty.
    If Not TD1.EOF Or Not TD1.BOF Then
      TD1.MoveFirst()
    End If
    While Not TD1.EOF
      VTipoScadenza.Items.Add(TD1.Fields("Tdescrizione").Value)
      TD1.MoveNext()
    End While
    TD1.Close()


  End Sub
  ''' <summary>
  ''' Exit Function leaves the result at its default False, so True is returned only when every
  ''' check passes.
  ''' </summary>
  Function ControllaCampi() As Boolean
    If VNrScadenza.Text.Trim() = "" Then
      MsgBox("Attenzione Inserire Numero Di Scadenza")
      Exit Function
    End If
    If VNrScadenza.Text.Trim() = "" Then
      MsgBox("Attenzione Inserire la Data Scadenza")
      Exit Function
    End If

    VNrScadenza.Text = NoNULL(VNrScadenza.Text, "A")
    VdataScadenza.Text = FormData(VdataScadenza.Text)
    ' FormData reports a bad date through Pmsg, so the check follows each date conversion.
    If Pmsg <> "" Then Exit Function

    VTipoScadenza.Text = NoNULL(VTipoScadenza.Text, "A")
    '='=================================
    Vcliente.Text = NoNULL(Vcliente.Text, "A")
    Vdescrizione.Text = NoNULL(Vdescrizione.Text, "A")
    '='=================================
    Vcantiere.Text = NoNULL(Vcantiere.Text, "A")
    Vcommessa.Text = NoNULL(Vcommessa.Text, "N")
    VannoCommessa.Text = NoNULL(VannoCommessa.Text, "N")
    '='=================================
    VggAnticipo.Text = NoNULL(VggAnticipo.Text, "N")
    VdataChiusura.Text = FormData(VdataChiusura.Text)
    If Pmsg <> "" Then Exit Function
    '=================================
    ControllaCampi = True
  End Function
  Sub SbiancaCampi()
    '='=================================
    VNrScadenza.Text = ""
    VdataScadenza.Text = ""
    VTipoScadenza.Text = ""
    '='=================================
    Vcliente.Text = ""
    Vdescrizione.Text = ""

    '='=================================
    Vcantiere.Text = ""
    Vcommessa.Text = ""
    VannoCommessa.Text = ""

    '='=================================
    VggAnticipo.Text = ""
    VdataChiusura.Text = ""

  End Sub
  ''' <summary>
  ''' Reads the SCADENZIARIO0F row whose NrScadenza equals the typed number into the form's
  ''' controls.
  ''' </summary>
  Sub CodificaCampi()
    Kcampo(0) = "NrScadenza"
    Kvalore(0) = VNrScadenza.Text
    SQLLeggi(Me, "SCADENZIARIO0F", Kcampo, Kvalore, 0, "SI", 92)
  End Sub
  Sub RegistraCampi()
    ' Nothing is written unless validation succeeds.
    If Not ControllaCampi() Then Exit Sub
    Kcampo(0) = "NrScadenza"
    Kvalore(0) = VNrScadenza.Text
    SQLScrivi(Me, "SCADENZIARIO0F", Kcampo, Kvalore, 0)
  End Sub
  Sub CancellaCampi()
    Dim S1, s2, S3 As String
    s2 = "MESSAGGIO"
    S1 = " VUOI VERAMENTE CANCELLARE ?"
    ' 4 + 256 + 48 asks for Yes/No buttons, makes the second button (No) the default, and shows
    ' the exclamation icon.
    S3 = 4 + 256 + 48
    S1 = MsgBox(S1, S3, s2)
    ' With only Yes and No offered, any answer other than No means Yes.
    If S1 = vbNo Then Exit Sub
    Kcampo(0) = "NrScadenza"
    Kvalore(0) = VNrScadenza.Text
    SQLCancella("SCADENZIARIO0F", Kcampo, Kvalore, 0)

  End Sub
  Private Sub VNRC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VNrScadenza.KeyDown
    If e.KeyCode = 13 Then
      CodificaCampi()
    End If
  End Sub
  Private Sub BREGISTRA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BREGISTRA.Click
    RegistraCampi()
  End Sub
  Private Sub BNUOVO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNUOVO.Click
    SbiancaCampi()
    ' The fields are cleared first, then a new number is proposed from UltimoNumero.
    VNrScadenza.Text = UltimoNumero("SCADENZIARIO0F")
  End Sub
  Private Sub BCANCELLA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCANCELLA.Click
    CancellaCampi()
    ' The form is cleared even when the user declined the deletion.
    SbiancaCampi()
  End Sub
  Private Sub BFINE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BFINE.Click
    Me.Close()
  End Sub
  Private Sub ButCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCerca.Click
    StringaSQL = "SELECT SCADENZIARIO0F.NrScadenza, SCADENZIARIO0F.FdataScadenza, SCADENZIARIO0F.FTipoScadenza, SCADENZIARIO0F.Fdescrizione, SCADENZIARIO0F.Fcliente, SCADENZIARIO0F.Fcantiere, SCADENZIARIO0F.FDATACHIUSURA "
    StringaSQL = StringaSQL & " FROM SCADENZIARIO0F "
    ' The search lists only records whose MacroGruppo is CANTIERI, ordered by number.
    StringaSQL = StringaSQL & " Where SCADENZIARIO0F.MacroGruppo = 'CANTIERI'  "
    StringaSQL = StringaSQL & " Order By NrScadenza"
    '--------
    MyRicerca = New MyRicerca.FRicerca
    MyRicerca.VstringaSql = StringaSQL
    MyRicerca.VnomeCampo = VNrScadenza
    MyRicerca.VConnection = DB1
    ' Seven label and letter pairs, one for each selected column, followed by seven numbers in the
    ' same column order.
    MyRicerca.Vparametri = "Scadenza Numero,D,Data Scadenza,C,Tipo,S,Descrizione,S,Cliente,S,Cantiere ,S,Data Chiusura ,C,100,100,100,300,200,200,100"
    ' The dialog is modal; a selection comes back through CambiaProperty, with VNrScadenza as the
    ' target control.
    MyRicerca.ShowDialog()
    MyRicerca.ListView1.Focus()
    MyRicerca.Dispose()
  End Sub

  Private Sub VdataChiusura2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles VdataChiusura2.ValueChanged
    ' The picker's date is copied into the text box, which ControllaCampi later passes through
    ' FormData.
    VdataChiusura.Text = VdataChiusura2.Value.Date
  End Sub
End Class
