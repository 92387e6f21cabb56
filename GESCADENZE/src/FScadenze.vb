' Maintains records of the SCADENZIARIO0F table on a Windows form, one record per NrScadenza. Load
' fills the type combo from the GENERALE rows of TABELLE0F. The number field drives everything
' else: pressing Enter there, or picking a row in the search dialog, loads the record through
' CodificaCampi. Save and delete pass the same single key to shared SQL helpers, and saving runs
' ControllaCampi first, which rewrites the field texts in place. The key arrays Kcampo and
' Kvalore, the connection DB1 and the recordset TD1 are shared outside this form, so each routine
' fills slot 0 just before its call.
Imports ADODB

Public Class FScadenze

    ''' <summary>
    ''' Declared WithEvents so the CambiaProperty event of each new search dialog reaches
    ''' fRicerca_RiceveParametri.
    ''' </summary>
    Private WithEvents MyRicerca As MyRicerca.FRicerca


    Private Sub fRicerca_RiceveParametri(sender As System.Object, e As MyRicerca.PassaParametri) Handles MyRicerca.CambiaProperty

        Me.Opacity = 0.99

        ' Each of the three returned values is copied into its target control only when it is not
        ' blank, so an empty value leaves the existing text.
        If e.ValoreStringa.Trim <> "" Then
            e.ValoreNomeCampo.Text = e.ValoreStringa
        End If

        If e.ValoreStringa2.Trim <> "" Then
            e.ValoreNomeCampo2.Text = e.ValoreStringa2
        End If

        If e.ValoreStringa3.Trim <> "" Then
            e.ValoreNomeCampo3.Text = e.ValoreStringa3
        End If

        ' The dispatch looks only at the first target control, and only a pick into the scadenza
        ' number loads the full record.
        Select Case e.ValoreNomeCampo.Name


            Case "VNrScadenza"
                CodificaCampi()


        End Select

    End Sub

    Private Sub FNonConf_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Stringa As String

        Bcerca.Image = Image.FromFile(ServerDir & "ICO\ricerca.png")
        BFINE.Image = Image.FromFile(ServerDir & "ICO\fine.png")
        BREGISTRA.Image = Image.FromFile(ServerDir & "ICO\registra.png")
        BNUOVO.Image = Image.FromFile(ServerDir & "ICO\nuovo.png")
        BCANCELLA.Image = Image.FromFile(ServerDir & "ICO\cancella.png")
        Bstampa.Image = Image.FromFile(ServerDir & "ICO\stampa.png")

        Stringa = "Select TABELLE0F.* From TABELLE0F WHERE TABELLE0F.Ttipo = 'GENERALE' Order by TTIPO, TKEY"
        ' Opened with a keyset cursor (1) and optimistic locking (3), which are ADO constants.
        TD1.Open(Stringa, DB1, 1, 3)
        ' MoveFirst on an empty recordset would raise an error, so it runs only when the recordset
        ' has rows.
        If TD1.EOF = False Or TD1.BOF = False Then
            TD1.MoveFirst()
        End If
        Do While TD1.EOF = False
            VTipoScadenza.Items.Add(TD1.Fields("Tdescrizione").Value)
            TD1.MoveNext()
        Loop
        TD1.Close()

    End Sub

    ''' <summary>
    ''' Returns False, the Boolean default, on every early Exit Function, so RegistraCampi treats
    ''' any missing field or date message as a refusal to save.
    ''' </summary>
    Function ControllaCampi() As Boolean

        If VNrScadenza.Text.Trim = "" Then
            MsgBox("Attenzione Inserire Numero Di Scadenza")
            Exit Function
        End If

        If VdataScadenza.Text.Trim = "" Then
            MsgBox("Attenzione Inserire la Data Scadenza")
            Exit Function
        End If

        ' Fields are rewritten in place, so the form shows the normalised values even when a later
        ' check stops the save.
        VNrScadenza.Text = NoNULL(VNrScadenza.Text, "A")
        Vcantiere.Text = NoNULL(Vcantiere.Text, "A")
        VdataScadenza.Text = FormData(VdataScadenza.Text)
        ' Pmsg is checked right after each FormData call, and a non-empty value aborts validation.
        If Pmsg <> "" Then Exit Function
        VTipoScadenza.Text = NoNULL(VTipoScadenza.Text, "A")
        Vdescrizione.Text = NoNULL(Vdescrizione.Text, "A")
        Vcliente.Text = NoNULL(Vcliente.Text, "A")
        VggAnticipo.Text = NoNULL(VggAnticipo.Text, "N")
        VdataChiusura.Text = FormData(VdataChiusura.Text)
        If Pmsg <> "" Then Exit Function
        ControllaCampi = True
    End Function

    Sub SbiancaCampi()
        Vcantiere.Text = ""
        Vcliente.Text = ""
        VNrScadenza.Text = ""
        VdataScadenza.Text = ""
        VTipoScadenza.Text = ""
        Vdescrizione.Text = ""
        VggAnticipo.Text = ""
        VdataChiusura.Text = ""

    End Sub

    Sub CodificaCampi()

        Kcampo(0) = "NrScadenza"
        Kvalore(0) = VNrScadenza.Text
        SQLLeggi(Me, "SCADENZIARIO0F", Kcampo, Kvalore, 0, "SI", 92)

    End Sub

    Sub RegistraCampi()

        If Not ControllaCampi() Then Exit Sub

        Kcampo(0) = "NrScadenza"
        Kvalore(0) = VNrScadenza.Text
        SQLScrivi(Me, "SCADENZIARIO0F", Kcampo, Kvalore, 0)
    End Sub

    Sub CancellaCampi()
        Dim msg, stl, risp, TITOLO As String

        TITOLO = "MESSAGGIO"
        msg = " VUOI VERAMENTE CANCELLARE ?"
        ' 52 is the warning icon plus Yes/No buttons, and 256 makes the second button (No) the
        ' default.
        stl = 52 + 256

        risp = MsgBox(msg, stl, TITOLO)

        If (risp = vbNo) Then
            Exit Sub
        End If

        ' Only slot 0 of the shared key arrays is filled, so deletion is keyed solely on
        ' NrScadenza.
        Kcampo(0) = "NrScadenza"
        Kvalore(0) = VNrScadenza.Text
        SQLCancella("SCADENZIARIO0F", Kcampo, Kvalore, 0)

    End Sub

    Private Sub VNRC_KeyDown(sender As Object, e As KeyEventArgs) Handles VNrScadenza.KeyDown
        If e.KeyCode = Keys.Enter Then
            CodificaCampi()
        End If
    End Sub

    Private Sub BREGISTRA_Click(sender As System.Object, e As System.EventArgs) Handles BREGISTRA.Click
        RegistraCampi()
    End Sub

    Private Sub BNUOVO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNUOVO.Click
        SbiancaCampi()

        VNrScadenza.Text = UltimoNumero("SCADENZIARIO0F")

    End Sub

    Private Sub BCANCELLA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCANCELLA.Click
        CancellaCampi()
        ' The fields are cleared whether or not the deletion was confirmed.
        SbiancaCampi()
    End Sub

    Private Sub BFINE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BFINE.Click
        Me.Close()
    End Sub

    Private Sub ButCerca_Click(sender As Object, e As EventArgs) Handles ButCerca.Click

        StringaSQL = "SELECT SCADENZIARIO0F.NrScadenza, SCADENZIARIO0F.FdataScadenza, SCADENZIARIO0F.FTipoScadenza, SCADENZIARIO0F.Fdescrizione, SCADENZIARIO0F.Fcliente, SCADENZIARIO0F.Fcantiere, SCADENZIARIO0F.FDATACHIUSURA "

        StringaSQL = StringaSQL & " FROM SCADENZIARIO0F "

        StringaSQL = StringaSQL & " Where SCADENZIARIO0F.MacroGruppo = 'GENERALE'  "

        StringaSQL = StringaSQL & " Order By NrScadenza"

        Me.MyRicerca = New MyRicerca.FRicerca

        Me.MyRicerca.VstringaSql = StringaSQL
        Me.MyRicerca.VnomeCampo = VNrScadenza
        Me.MyRicerca.VConnection = DB1
        ' Seven caption/letter pairs describe the seven selected columns, followed by seven column
        ' widths in the same order.
        Me.MyRicerca.Vparametri = "Scadenza Numero,D,Data Scadenza,C,Tipo,S,Descrizione,S,Cliente,S,Cantiere ,S,Data Chiusura ,C,100,100,100,300,200,200,100"

        ' The dialog is modal, so its events fire and fill the form before ShowDialog returns.
        Me.MyRicerca.ShowDialog()

        Me.MyRicerca.ListView1.Focus()
        Me.MyRicerca.Dispose()
    End Sub

    Private Sub VdataChiusura2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VdataChiusura2.ValueChanged
        VdataChiusura.Text = VdataChiusura2.Value.Date
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        Vcantiere.Text = DateTimePicker1.Value.Date
    End Sub
End Class
