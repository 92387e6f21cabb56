''' <summary>
''' Main menu form: on load it takes the company code from the command line, reads configuration
''' through a Geconnect object into shared variables, opens the Access database on the shared DB1
''' connection and fills ListView1 with open deadlines colored by days remaining. DataConv turns
''' dates into query literals for the dialect in TipoConnessione, so Load must set that value before
''' DBCerca builds its query. Double-clicking a row opens the detail form chosen by the row's group
''' column. Buttons and menu items open other forms, and ButFINE closes DB1 and ends the process.
''' </summary>
Public Class FMENU
  Private WithEvents MyGeconnect As MyGeconnect.Geconnect

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    FScadenze.Show()
  End Sub
  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    FScadCantieri.Show()
  End Sub
  Private Sub ButFINE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButFINE.Click
        ' End stops the process at once, so the shared connection is closed explicitly first.
        DB1.Close()
    End
  End Sub

  Private Sub FMENU_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    Dim STRINGA As String
        Dim MYSTR() As String
        Dim s As String
    s = "$"
    ' The command line is split on "$" and only the first segment is used as the company code,
    ' e.g. "ABC$X" gives Ditta = "ABC".
    STRINGA = Command()

    MYSTR = STRINGA.Split(s)
    Ditta = MYSTR(0)

    MyGeconnect = New MyGeconnect.Geconnect()
    MyGeconnect.pGeCodiceDITTA = Ditta
    MyGeconnect.LeggiConfigurazione()
    ' A license value of "NO" ends the program before any database is opened.
    If MyGeconnect.ValoreLicenza = "NO" Then End
    TipoConnessione = MyGeconnect.ValoreTipoConnessione
    InitDescrDitta = MyGeconnect.ValoreInitDescrDitta
    FotoDir = MyGeconnect.ValoreFotoDir
    DirStampe = MyGeconnect.ValorerDIRSTAMPE
    ServerDir = MyGeconnect.ValoreServerDir
    XDirDocumenti = MyGeconnect.ValDirDocumenti
    XSMTP = MyGeconnect.ValoreSMTP
    MyEmail = MyGeconnect.ValoreMyMail
    Dim Stringacnn, serverdb As String
        ' The file name is appended straight to ServerDir, so ServerDir must already end with a
        ' path separator.
        serverdb = ServerDir & "EvtaVan.MDB"
    Stringacnn = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" & serverdb & ";;" & "Jet OLEDB:Database "
        DB1.ConnectionString = Stringacnn
        DB1.ConnectionTimeout = 40
        ' DBCerca runs its query on DB1, so the connection has to be open before it is called.
        DB1.Open()
    'apro il databaseDashBoard
        DBCerca()
    End Sub

  Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
    FINTScadenze.Show()
  End Sub

  ''' <summary>
  ''' Builds a date literal to paste into SQL text, dropping the time part. For 5 March 2024 it
  ''' gives "CONVERT(DATETIME, '2024-03-05 00:00:00', 102)" for SQL, "'2024-03-05 00:00:00'" for MYS
  ''' and "#2024/03/05#" for MDB or any other value.
  ''' </summary>
  Public Function DataConv(ByRef Dataggmmaa As Date) As String
    'trasforma la data gg/mm/aa in RDO 
    Dim anno As String, mese As String, Giorno As String, datacnv As String
    Dim x As Integer
    anno = Year(Dataggmmaa)
    x = Month(Dataggmmaa)
    ' Zero padding keeps the fixed width, so month 3 becomes "03".
    mese = x.ToString.PadLeft(2, "0")
    x = DateAndTime.Day(Dataggmmaa)
    Giorno = x.ToString.PadLeft(2, "0")
    Select Case TipoConnessione
      Case "SQL"
        datacnv = "CONVERT(DATETIME, " & "'" & anno & "-" & mese & "-" & Giorno & " 00:00:00', 102)"
      Case "MYS"
        datacnv = "'" & anno & "-" & mese & "-" & Giorno & " 00:00:00'"
      Case "MDB"
        datacnv = "#" & anno & "/" & mese & "/" & Giorno & "#"
      Case Else
        datacnv = "#" & anno & "/" & mese & "/" & Giorno & "#"
    End Select

    Return datacnv

  End Function
  ''' <summary>
  ''' Reloads the deadline list: rows with a nonzero NrScadenza whose FDATACHIUSURA equals the
  ''' 30/12/1899 date, ordered by due date.
  ''' </summary>
  Sub DBCerca()
    Dim Arigalist As ListViewItem
    Dim SubItem As ListViewItem.ListViewSubItem
    Dim GGRest As Integer
    Dim carattere As Integer
    Dim codice As Integer
    StringaSQL = "Select SCADENZIARIO0F.* From SCADENZIARIO0F Where NrScadenza <> 0"
    StringaSQL = StringaSQL & " And FDATACHIUSURA = " & DataConv(CDate("30/12/1899"))
    StringaSQL = StringaSQL & " Order By FdataScadenza "
    With Me
      ' Columns and items are cleared first, so a refresh from Button11 rebuilds the list instead
      ' of adding to it.
      .ListView1.Columns.Clear()
      .ListView1.Items.Clear()
      Call CaricaLVTesta("Data Scadenza", 90, ListView1, "C")
      Call CaricaLVTesta("Giorni", 70, ListView1, "C")
      Call CaricaLVTesta("Tipo Scadenza", 200, ListView1, "S")
      Call CaricaLVTesta("Descrizione", 350, ListView1, "S")
      Call CaricaLVTesta("Cliente", 250, ListView1, "S")
      Call CaricaLVTesta("Nr.", 50, ListView1, "D")
      Call CaricaLVTesta("Gruppo", 80, ListView1, "S")
      .ListView1.BorderStyle = BorderStyle.FixedSingle
      .ListView1.View = View.Details
      .ListView1.FullRowSelect = True
      .ListView1.GridLines = True
            ' T1 is a shared recordset that is closed at the end of the loop. An ADO recordset
            ' that is still open cannot be opened again.
            T1.Open(StringaSQL, DB1, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
      If Not T1.EOF Or Not T1.BOF Then T1.MoveFirst()
      Do Until T1.EOF
        ' Days from today to the due date: a deadline due yesterday gives -1, and one due today
        ' gives 0.
        GGRest = DateDiff(DateInterval.Day, Today, T1.Fields("FdataScadenza").Value)
                Arigalist = .ListView1.Items.Add(T1.Fields("FdataScadenza").Value)
        Arigalist.SubItems.Add(GGRest)
        Arigalist.SubItems.Add(T1.Fields("FTipoScadenza").Value)
        Arigalist.SubItems.Add(Convert.ToString(T1.Fields("Fdescrizione").Value))
        Arigalist.SubItems.Add(Convert.ToString(T1.Fields("Fcliente").Value))
        Arigalist.SubItems.Add(T1.Fields("NrScadenza").Value)
        Arigalist.SubItems.Add(Convert.ToString(T1.Fields("MacroGruppo").Value))

        carattere = codice
        ' The five day bands do not overlap, so each row gets one color pair: below 0 blue, 0 red,
        ' 1 to 5 yellow, 6 to 10 green, above 10 white. Even and odd row indexes alternate the
        ' shade, so 7 days at index 3 gives PaleGreen.
        If GGRest < 0 Then
          For Each SubItem In Arigalist.SubItems
            If Arigalist.Index Mod 2 = 0 Then
              SubItem.BackColor = Color.SkyBlue
            Else
              SubItem.BackColor = Color.LightSteelBlue
            End If
          Next
        End If
        If GGRest = 0 Then
          For Each SubItem In Arigalist.SubItems
            If Arigalist.Index Mod 2 = 0 Then
              SubItem.BackColor = Color.Salmon
            Else
              SubItem.BackColor = Color.Tomato
            End If
          Next
        End If

        If GGRest >= 1 And GGRest <= 5 Then
          For Each SubItem In Arigalist.SubItems
            If Arigalist.Index Mod 2 = 0 Then
              SubItem.BackColor = Color.Gold
            Else
              SubItem.BackColor = Color.Khaki
            End If
          Next
        End If
        If GGRest >= 6 And GGRest <= 10 Then
          For Each SubItem In Arigalist.SubItems
            If Arigalist.Index Mod 2 = 0 Then
              SubItem.BackColor = Color.LightGreen
            Else
              SubItem.BackColor = Color.PaleGreen
            End If
          Next
        End If
        If GGRest > 10 Then
          For Each SubItem In Arigalist.SubItems
            If Arigalist.Index Mod 2 = 0 Then
              SubItem.BackColor = Color.FloralWhite
            Else
              SubItem.BackColor = Color.AntiqueWhite
            End If
          Next

        End If
       
        T1.MoveNext()
      Loop
      T1.Close()
    End With
  End Sub

  Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
    DBCerca()
  End Sub

  Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
    Dim LigaListView As ListViewItem
    Dim nrscadenza As Integer
    Dim TipoScadenzaSelezionata As String

    ' If nothing is selected the handler does nothing.
    If ListView1.SelectedItems.Count = 0 Then Exit Sub
    LigaListView = ListView1.SelectedItems.Item(0)

    ' Subitem 0 is the item's own text, so index 6 is the "Gruppo" column and index 5 is the "Nr."
    ' column.
    TipoScadenzaSelezionata = LigaListView.SubItems(6).Text
        nrscadenza = LigaListView.SubItems(5).Text
        ' Groups other than CANTIERI and GENERALE open nothing. Each branch sets VNrScadenza
        ' before it calls CodificaCampi.
        Select Case TipoScadenzaSelezionata
            Case "CANTIERI"
                FScadCantieri.Show()
                FScadCantieri.VNrScadenza.Text = nrscadenza
                FScadCantieri.CodificaCampi()
            Case "GENERALE"
                FScadenze.Show()
                FScadenze.VNrScadenza.Text = nrscadenza
                FScadenze.CodificaCampi()
        End Select

  End Sub

  Private Sub TabellacadenzeCantieriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabellaScadenzeCantieriToolStripMenuItem.Click
    Ftabelle.VKEY.Text = "CANTIERE"
    Ftabelle.Show()
  End Sub

  Private Sub TabellaScadenzeGeneraliToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabellaScadenzeGeneraliToolStripMenuItem.Click
    Ftabelle.VKEY.Text = "GENERALE"
    Ftabelle.Show()
  End Sub

  Private Sub GestioneTabellaUtentiToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GestioneTabellaUtentiToolStripMenuItem.Click
    FtabelleUSER.Show()
  End Sub

  Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
    Fcalendario.Show()
  End Sub

End Class
