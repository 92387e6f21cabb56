Imports Super2D3DGraphLibrary

Imports Microsoft.Win32
Imports System.Reflection
Imports MyGeconnect
Imports ADODB
Imports System.Windows.Forms
''' <summary>
''' Floating launcher panel for the analysis windows. On load it reads the company and user, checks
''' the licence, opens the local configuration database and restores the panel's saved position. It
''' then reopens every analysis window the user left on screen, using rows stored per user and
''' window type in CFGPANEL0F. Buttons open fresh windows with blank filters. Closing saves the
''' panel position and ends the process. The panel can be dragged by any point of its surface, since
''' it is shaped from a bitmap.
''' </summary>
Public Class FControlPanel


    ''' <summary>
    ''' True only between a left or right MouseDown on the form surface and the next MouseUp; while
    ''' set, MouseMove relocates the window.
    ''' </summary>
    Private myFormDragging As Boolean = False
    ''' <summary>
    ''' Client coordinates of the press that started a drag. MouseMove subtracts them so the spot
    ''' under the cursor stays under the cursor.
    ''' </summary>
    Private myPointClicked As Point
    ''' <summary>
    ''' Holds the scanned panel bitmap used in Form1_Load to size the form and set its background
    ''' and shape.
    ''' </summary>
    Private myIrregular As New clsIrregular

    ''' <summary>
    ''' Shared by every instance of the panel, together with the flag below.
    ''' </summary>
    Private Shared addedHandlerLockObject As New Object
    Shared addedHandler As Boolean

    ''' <summary>
    ''' Declared WithEvents so event handlers could attach to the configuration reader. It is
    ''' created in Form1_Load before any of its values are read.
    ''' </summary>
    Private WithEvents MyGeconnect As Geconnect

    ''' <summary>
    ''' Set by a press on Button10 and read on release, to tell a press that started on that button
    ''' from any other MouseUp.
    ''' </summary>
    Private mySpostaBottoni As Boolean = False
    ''' <summary>
    ''' Screen coordinates of the press on Button10. They are compared with the release point to
    ''' find an upward gesture.
    ''' </summary>
    Private PosizioneMouseDiPartenza As Point
    ''' <summary>
    ''' Upward distance in pixels of the last accepted Button10 gesture. For example, a press at
    ''' screen Y 500 released at Y 440 stores 60.
    ''' </summary>
    Private differenzaY As Integer

    ''' <summary>
    ''' Wires the drag start through AddHandler rather than a Handles clause. MouseUp and MouseMove
    ''' use Handles, so all three drag handlers are attached once the form exists.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf frmMain_MouseDown
    End Sub

    ''' <summary>
    ''' Startup sequence, and the order matters. Company and user come first, then the configuration
    ''' and licence check, then the global paths. DB2 must be open before any recordset here or in
    ''' the helpers runs. The panel's own position is read before RipristinaPannello reopens the
    ''' child windows.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim LETTO As String
        Dim parametri() As String
        Dim STRINGA_CONNESSIONE_DB As String
        Dim Kselect As String
        Dim K(10) As String
        Dim KVALORI(10) As String
        Dim posx As Integer
        Dim posy As Integer

        ' The panel is slightly see-through (90 percent opaque) for its whole life; child windows
        ' set their own opacity separately.
        Opacity = 0.9

        ' The command-line arguments are expected as company and user joined by a dollar sign. For
        ' example, "02$MARIO" gives Ditta "02" and User "MARIO".
        LETTO = Interaction.Command()
        parametri = LETTO.Split("$")

        ' A blank or missing command line splits into a single empty element and falls back to
        ' company 01 and user ADMIN. Otherwise a second $-separated field must be present, because
        ' parametri(1) is read without a length check. Only the test is trimmed, so spaces around
        ' the company code are kept in Ditta.
        If parametri(0).Trim = "" Then
            Ditta = "01"
            User = "ADMIN"
        Else
            Ditta = parametri(0)
            User = parametri(1)
        End If

        MyGeconnect = New Geconnect

        ' The company code must be set before LeggiConfigurazione, because every Valore property
        ' read below comes from that call.
        MyGeconnect.pGeCodiceDITTA = Ditta
        MyGeconnect.LeggiConfigurazione()

        ' A licence value of "NO" shows the message and then End stops the whole process
        ' immediately, so nothing after this runs and no window opens.
        If MyGeconnect.ValoreLicenza = "NO" Then
            MsgBox("La licenza d' uso non è valida o è scaduta")
            End
        End If

        ' These globals are shared with the rest of the program. DB1 and TipoConnessione are
        ' handed to every analysis window opened by ApriNuovaForm.
        DB1 = MyGeconnect.ValoreDBCONNECT
        TipoConnessione = MyGeconnect.ValoreTipoConnessione
        InitDescrDitta = MyGeconnect.ValoreInitDescrDitta

        FotoDir = MyGeconnect.ValoreFotoDir
        DirStampe = MyGeconnect.ValorerDIRSTAMPE
        ServerDir = MyGeconnect.ValoreServerDir
        XDirDocumenti = MyGeconnect.ValDirDocumenti
        XSMTP = MyGeconnect.ValoreSMTP
        MyEmail = MyGeconnect.ValoreMyMail

        ' The local Jet database always sits in the server directory as EvtaVan.MDB. ServerDir
        ' must therefore end with a path separator, because it is concatenated directly.
        STRINGA_CONNESSIONE_DB = ServerDir & "EvtaVan.MDB"

        Dim STRINGA_CONNESSIONE As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;" & _
                                            "Data Source=" & STRINGA_CONNESSIONE_DB & ";;" & _
                                            "Jet OLEDB:Database "

        ' DB2 is the shared connection every recordset in this class opens against. The 40-second
        ' timeout applies to opening the connection.
        DB2.ConnectionString = STRINGA_CONNESSIONE
        DB2.ConnectionTimeout = 40
        DB2.Open()

        Version.Text = "V." & FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).FileMajorPart & "." & FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).FileMinorPart & "." & FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).FileBuildPart & "." & FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).FilePrivatePart

        ' The panel's size, background and window region all come from the same png. Replacing the
        ' image changes the panel's shape, and controls placed outside the new outline would be
        ' clipped.
        With myIrregular
            .ScanBitmap(ServerDir & "ico\gecontrolpanel.png")
            .SetFormToScannedBitmapSize(Me)
            .ApplyScannedBitmap(BackgroundImage)
            .ApplyScannedBitmapRegion(Region)
        End With

        ' Image.FromFile throws if a file is missing, so every icon below must exist under
        ' ServerDir\ICO or the load stops here.
        Bminus.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\panelbotminus.bmp")

        BCLOSE.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\panelbotclose.bmp")

        Button1.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\graphbar.png")

        Button2.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\categorie.png")

        Button9.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\fornitori32.png")

        Button4.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\graph32.png")

        Button5.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\calendario32.png")

        Button10.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\Settimana.ico")

        Button6.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\scadenze.png")

        Button11.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\orologio.ico")

        'Read Config Varsi Utente 
        Dim rs As New ADODB.Recordset
        Dim TAB2 As String

        K(0) = "FUSER"
        ' The user name is quoted and any apostrophe doubled before going into the SQL text. For
        ' example, O'NEIL becomes 'O''NEIL'.
        KVALORI(0) = "'" & Replace(User, "'", "''") & "'"
        K(1) = "FAPPLICAZ"
        ' The panel's own record uses the application name MAIN with progressive 1. These are the
        ' same key values SalvaStato writes, so the saved position is found again on the next
        ' start.
        KVALORI(1) = "'MAIN'"
        K(2) = "FPROGR"
        KVALORI(2) = "1"

        TAB2 = "CFGPANEL0F"
        ' The filter is FUSER = user AND FAPPLICAZ = 'MAIN' AND FPROGR = 1. Only K and KVALORI
        ' slots 0 to 2 are used.
        Kselect = "Select " & TAB2 & ".* From " & TAB2 & " Where (" & TAB2 & "." & K(0) & " = " & KVALORI(0) & " ) "
        Kselect = Kselect & " And (" & TAB2 & "." & K(1) & " = " & KVALORI(1) & " ) "
        Kselect = Kselect & " And (" & TAB2 & "." & K(2) & " = " & KVALORI(2) & " ) "
        rs.Open(Kselect, DB2, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rs.EOF = True Or Not rs.BOF = True Then
            rs.MoveFirst()
        End If

        ' If no row matches, posx and posy stay 0 and the panel opens at the top-left of the
        ' screen. If several rows match, the last one read decides the position.
        Do While Not rs.EOF
            posx = rs.Fields("FPOSX").Value
            posy = rs.Fields("FPOSY").Value
            rs.MoveNext()
        Loop
        rs.Close()

        ' Seeds the movement-type table before any child window is opened, so the windows restored
        ' next already find those rows.
        AggiornaValoriStandardTabella()

        ' The location is applied only after the table is seeded and before the child windows are
        ' restored, so the panel stands at its saved place when they appear.
        Me.Location = New Point(posx, posy)
        RipristinaPannello()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Fills TABELLE0F with the three default 'TIPO MOVIMENTO' entries (keys 1, 2 and 3) only when
    ''' no row of that type exists. A database that already has even one such row is left untouched,
    ''' so running this on every start adds nothing after the first time.
    ''' </summary>
    Sub AggiornaValoriStandardTabella()
        Dim SQL As String
        Dim rs As New ADODB.Recordset

        SQL = "SELECT TABELLE0F.Ttipo"
        SQL = SQL & " FROM TABELLE0F"
        SQL = SQL & " WHERE (((TABELLE0F.Ttipo)='TIPO MOVIMENTO'))"
        rs.Open(SQL, DB2, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' RecordCount is read on a keyset cursor, which reports the real number of matching rows.
        ' Any count above zero skips the inserts.
        If rs.RecordCount > 0 Then
            rs.Close()
            Exit Sub
        End If
        rs.Close()
        SQL = "INSERT INTO TABELLE0F (Ttipo,Tkey,Tdescrizione,Tcampo1,Tcampo2,Tcampo3,Tcampo4,Tcampo5,Tcampo6,Tcampo7,Tcampo8,Tcampo9,Tcampo10)"
        SQL = SQL & " VALUES ('TIPO MOVIMENTO','1','VENDITE C/DDT','S','S','S','S','S',' ',' ',' ',' ',' ')"
        ' Each insert goes through DbExec as a separate statement. If one fails partway, the rows
        ' already written stay, and later starts then skip seeding because a row of this type
        ' exists.
        DbExec(SQL)
        SQL = "INSERT INTO TABELLE0F (Ttipo,Tkey,Tdescrizione,Tcampo1,Tcampo2,Tcampo3,Tcampo4,Tcampo5,Tcampo6,Tcampo7,Tcampo8,Tcampo9,Tcampo10)"
        SQL = SQL & " VALUES ('TIPO MOVIMENTO','2','VENDITE C/FATTURA','S','S','S','S','S',' ',' ',' ',' ',' ')"
        DbExec(SQL)
        SQL = "INSERT INTO TABELLE0F (Ttipo,Tkey,Tdescrizione,Tcampo1,Tcampo2,Tcampo3,Tcampo4,Tcampo5,Tcampo6,Tcampo7,Tcampo8,Tcampo9,Tcampo10)"
        SQL = SQL & " VALUES ('TIPO MOVIMENTO','3','CORRISPETTIVI CASSA','S','S','S','S','S',' ',' ',' ',' ',' ')"
        DbExec(SQL)
    End Sub
    ''' <summary>
    ''' Reopens every saved window of one type for the current user. Each CFGPANEL0F row matching
    ''' the user and TipoApplicazione, whatever its progressive, yields one window with its stored
    ''' position, size, state and up to 30 filter values. A window is skipped when its state is C or
    ''' when any of the four geometry values is 0.
    ''' </summary>
    Sub ApriDOCUMENTI(ByVal Stato As String, ByVal TipoApplicazione As String)
        Dim posx As Integer
        Dim posy As Integer
        Dim TAB2 As String

        Dim K(10) As String
        Dim KVALORI(10) As String
        Dim xStato As String
        Dim Kselect As String
        Dim posxsize As Integer
        Dim posysize As Integer
        Dim KPROGRESSIVO As Integer
        ' Thirty-one blank entries, indexes 0 to 30. Index 0 is never filled, so the filter values
        ' start at index 1, matching FPARAM1 to FPARAM30.
        Dim parametri() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
        " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
        " ", " ", " ", " ", " ", " ", " ", " "}


        K(0) = "FUSER"
        KVALORI(0) = "'" & Replace(User, "'", "''") & "'"
        K(1) = "FAPPLICAZ"
        ' The application type is quoted and escaped like the user name, because it is also placed
        ' directly into the SQL text.
        KVALORI(1) = "'" & Replace(TipoApplicazione, "'", "''") & "'"

        Dim rs As New ADODB.Recordset
        TAB2 = "CFGPANEL0F"
        Kselect = "Select " & TAB2 & ".* From " & TAB2 & " Where (" & TAB2 & "." & K(0) & " = " & KVALORI(0) & " ) "
        Kselect = Kselect & " And (" & TAB2 & "." & K(1) & " = " & KVALORI(1) & " ) "

        rs.Open(Kselect, DB2, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rs.EOF = True Or Not rs.BOF = True Then
            rs.MoveFirst()
        End If
        ' The same parametri array is reused for every row. Each row overwrites all 30 entries
        ' before it is passed on, so no values carry over from the previous window.
        Do While Not rs.EOF
            posx = rs.Fields("FPOSX").Value
            posy = rs.Fields("FPOSY").Value
            posxsize = rs.Fields("FSIZEX").Value
            posysize = rs.Fields("FSIZEY").Value
            xStato = rs.Fields("FSTATO").Value
            KPROGRESSIVO = rs.Fields("FPROGR").Value
            parametri(1) = rs.Fields("FPARAM1").Value
            parametri(2) = rs.Fields("FPARAM2").Value
            parametri(3) = rs.Fields("FPARAM3").Value
            parametri(4) = rs.Fields("FPARAM4").Value
            parametri(5) = rs.Fields("FPARAM5").Value
            parametri(6) = rs.Fields("FPARAM6").Value
            parametri(7) = rs.Fields("FPARAM7").Value
            parametri(8) = rs.Fields("FPARAM8").Value
            parametri(9) = rs.Fields("FPARAM9").Value
            parametri(10) = rs.Fields("FPARAM10").Value
            parametri(11) = rs.Fields("FPARAM11").Value
            parametri(12) = rs.Fields("FPARAM12").Value
            parametri(13) = rs.Fields("FPARAM13").Value
            parametri(14) = rs.Fields("FPARAM14").Value
            parametri(15) = rs.Fields("FPARAM15").Value
            parametri(16) = rs.Fields("FPARAM16").Value
            parametri(17) = rs.Fields("FPARAM17").Value
            parametri(18) = rs.Fields("FPARAM18").Value
            parametri(19) = rs.Fields("FPARAM19").Value
            parametri(20) = rs.Fields("FPARAM20").Value
            parametri(21) = rs.Fields("FPARAM21").Value
            parametri(22) = rs.Fields("FPARAM22").Value
            parametri(23) = rs.Fields("FPARAM23").Value
            parametri(24) = rs.Fields("FPARAM24").Value
            parametri(25) = rs.Fields("FPARAM25").Value
            parametri(26) = rs.Fields("FPARAM26").Value
            parametri(27) = rs.Fields("FPARAM27").Value
            parametri(28) = rs.Fields("FPARAM28").Value
            parametri(29) = rs.Fields("FPARAM29").Value
            parametri(30) = rs.Fields("FPARAM30").Value

            Dim contaparam As Integer
            ' Trimming removes the padding stored in the columns. ApriNuovaForm compares some
            ' entries exactly, for example entry 9 against "1" for the FormDocumenti check boxes.
            For contaparam = 1 To 30
                parametri(contaparam) = parametri(contaparam).Trim
            Next

            If Stato = "V" Then  'Pulsante Minimize su control panel, non carica nessuna form minimizzata 
                xStato = "V"
            End If

            ' State C means the window is not reopened. Any other state, including T for
            ' translucent and V for visible, goes on to the geometry check.
            If xStato <> "C" Then
                ' All four values must be non-zero. For example, a row saved with position 0,250
                ' is not reopened even though its size is valid.
                If Not posx = 0 And Not posy = 0 And Not posxsize = 0 And Not posysize = 0 Then
                    ' The row's FPROGR is passed on, so the reopened window keeps the same
                    ' progressive as the record it came from.
                    ApriNuovaForm(TipoApplicazione, posx, posy, posxsize, posysize, KPROGRESSIVO, parametri, xStato)
                End If
            End If
            rs.MoveNext()
        Loop
        rs.Close()

    End Sub

    ''' <summary>
    ''' Creates and shows one analysis window chosen by TipoApplicazione. It hands over the
    ''' connection values, geometry and progressive, copies the filter values from Kparam into the
    ''' window's text boxes, runs the window's CompilaSQL, and finally sets the opacity from the
    ''' state. Each window type reads its own subset of Kparam indexes, so the meaning of FPARAMn
    ''' depends on the window type. A name not listed in any Case opens nothing. Kparam is only read
    ''' here, never modified.
    ''' </summary>
    Sub ApriNuovaForm(ByVal TipoApplicazione As String, ByVal Pxposx As Integer, ByVal pxposy As Integer, ByVal pxsizex As Integer, _
    ByVal pxsizey As Integer, ByVal pxprogressivo As Integer, ByRef Kparam As String(), ByVal pxSTATO As String)

        Select Case TipoApplicazione
            Case "FormDocumenti"
                Dim nuovaform1 As New FormDOCUMENTI
                nuovaform1.VConnection = DB1
                ' This window is shown before its position and size are set, so it first appears
                ' at its default place and then moves. Most cases below follow the same order.
                nuovaform1.Show()
                nuovaform1.VTipoConnessione = TipoConnessione
                nuovaform1.Text = "DOCUMENTI DI VENDITA"
                nuovaform1.Location = New Point(Pxposx, pxposy)
                nuovaform1.Size = New System.Drawing.Size(pxsizex, pxsizey)
                ' The geometry is also stored in VSalvaWidth and VSalvaHeight, in addition to
                ' Size.
                nuovaform1.VSalvaWidth = pxsizex
                nuovaform1.VSalvaHeight = pxsizey
                nuovaform1.Vprogr = pxprogressivo
                nuovaform1.VTIPOAPPLICAZIONE.Text = TipoApplicazione

                nuovaform1.VnrDoc1.Text = Kparam(1)
                nuovaform1.VnrDoc2.Text = Kparam(2)
                nuovaform1.VTipDoc1.Text = Kparam(3)
                nuovaform1.VTipDoc2.Text = Kparam(4)
                nuovaform1.VDTADOC1.Text = Kparam(5)
                nuovaform1.VDTADOC2.Text = Kparam(6)
                nuovaform1.VCodCli1.Text = Kparam(7)
                nuovaform1.VCodCli2.Text = Kparam(8)

                ' Entries 9 and 10 are flags: only the exact text "1" after trimming ticks the
                ' box, and any other value clears it.
                If Kparam(9).Trim = "1" Then
                    nuovaform1.ChDaPagareVis.Checked = True
                Else
                    nuovaform1.ChDaPagareVis.Checked = False
                End If
                If Kparam(10).Trim = "1" Then
                    nuovaform1.ChPagatiVis.Checked = True
                Else
                    nuovaform1.ChPagatiVis.Checked = False
                End If

                ' The query is built only after all filter boxes are filled. Calling it earlier
                ' would run with the designer's default filter values.
                nuovaform1.CompilaSQL()

                ' State T shows the window at half opacity and records that in VTrasparente. Every
                ' other state, including the V used by the buttons, gives a fully opaque window.
                If pxSTATO = "T" Then
                    nuovaform1.Opacity = 0.5
                    nuovaform1.VTrasparente = True
                Else
                    nuovaform1.Opacity = 1
                    nuovaform1.VTrasparente = False
                End If

            Case "FormChartVendite"
                Dim Nuovaform2 As New FormChartVendite
                Nuovaform2.VConnection = DB1
                Nuovaform2.VTipoConnessione = TipoConnessione
                Nuovaform2.Show()
                Nuovaform2.Text = "ANALISI VENDUTO"
                Nuovaform2.Location = New Point(Pxposx, pxposy)
                Nuovaform2.Size = New System.Drawing.Size(pxsizex, pxsizey)
                Nuovaform2.VSalvaWidth = pxsizex
                Nuovaform2.VSalvaHeight = pxsizey
                Nuovaform2.Vprogr = pxprogressivo
                Nuovaform2.VTIPOAPPLICAZIONE.Text = TipoApplicazione

                ' This window reads entries 1 and 3 to 6.
                Nuovaform2.Vanno1.Text = Kparam(1)
                Nuovaform2.CodParte1.Text = Kparam(3)
                Nuovaform2.Codparte2.Text = Kparam(4)
                Nuovaform2.VCodCli1.Text = Kparam(5)
                Nuovaform2.VCodCli2.Text = Kparam(6)

                Nuovaform2.CompilaSQL()

                If pxSTATO = "T" Then
                    Nuovaform2.Opacity = 0.5
                    Nuovaform2.VTrasparente = True
                Else
                    Nuovaform2.Opacity = 1
                    Nuovaform2.VTrasparente = False
                End If

            Case "FormChartOrdini"
                Dim Nuovaform2 As New FormChartOrdini
                Nuovaform2.VConnection = DB1
                Nuovaform2.VTipoConnessione = TipoConnessione
                Nuovaform2.Show()
                Nuovaform2.Text = "ANALISI ORDINATO"
                Nuovaform2.Location = New Point(Pxposx, pxposy)
                Nuovaform2.Size = New System.Drawing.Size(pxsizex, pxsizey)
                Nuovaform2.VSalvaWidth = pxsizex
                Nuovaform2.VSalvaHeight = pxsizey
                Nuovaform2.Vprogr = pxprogressivo
                Nuovaform2.VTIPOAPPLICAZIONE.Text = TipoApplicazione

                ' The delivery-date boxes receive entries 7 and 8 and then entries 9 and 10.
                ' Because the later assignments replace the earlier ones, the boxes end up holding
                ' entries 9 and 10.
                Nuovaform2.VnrDoc1.Text = Kparam(1)
                Nuovaform2.VnrDoc2.Text = Kparam(2)
                Nuovaform2.VTipDoc1.Text = Kparam(3)
                Nuovaform2.VTipDoc2.Text = Kparam(4)
                Nuovaform2.VANNO.Text = Kparam(5)
                Nuovaform2.VDataPrevistaConsegna1.Text = Kparam(7)
                Nuovaform2.VDataPrevistaConsegna2.Text = Kparam(8)
                Nuovaform2.VDataPrevistaConsegna1.Text = Kparam(9)
                Nuovaform2.VDataPrevistaConsegna2.Text = Kparam(10)
                Nuovaform2.VBNrVostroRif1.Text = Kparam(11)
                Nuovaform2.VBNrVostroRif2.Text = Kparam(12)
                Nuovaform2.VCodCli1.Text = Kparam(13)
                Nuovaform2.VCodCli2.Text = Kparam(14)

                Nuovaform2.CompilaSQL()

                If pxSTATO = "T" Then
                    Nuovaform2.Opacity = 0.5
                    Nuovaform2.VTrasparente = True
                Else
                    Nuovaform2.Opacity = 1
                    Nuovaform2.VTrasparente = False
                End If


            Case "FormORDINIC"
                Dim nuovaform6 As New FormORDINIC
                nuovaform6.VConnection = DB1
                nuovaform6.VTipoConnessione = TipoConnessione
                nuovaform6.Show()
                nuovaform6.Text = "ORDINI CLIENTI"
                nuovaform6.Location = New Point(Pxposx, pxposy)
                nuovaform6.Size = New System.Drawing.Size(pxsizex, pxsizey)
                nuovaform6.VSalvaWidth = pxsizex
                nuovaform6.VSalvaHeight = pxsizey
                nuovaform6.Vprogr = pxprogressivo
                nuovaform6.VTIPOAPPLICAZIONE.Text = TipoApplicazione

                nuovaform6.VnrDoc1.Text = Kparam(1)
                nuovaform6.VnrDoc2.Text = Kparam(2)
                nuovaform6.VTipDoc1.Text = Kparam(3)
                nuovaform6.VTipDoc2.Text = Kparam(4)
                nuovaform6.VDTADOC1.Text = Kparam(5)
                nuovaform6.VDTADOC2.Text = Kparam(6)
                nuovaform6.VDataPrevistaConsegna1.Text = Kparam(7)
                nuovaform6.VDataPrevistaConsegna2.Text = Kparam(8)
                nuovaform6.VDataPrevistaConsegna1.Text = Kparam(9)
                nuovaform6.VDataPrevistaConsegna2.Text = Kparam(10)
                nuovaform6.VBNrVostroRif1.Text = Kparam(11)
                nuovaform6.VBNrVostroRif2.Text = Kparam(12)
                nuovaform6.VCodCli1.Text = Kparam(13)
                nuovaform6.VCodCli2.Text = Kparam(14)

                nuovaform6.CompilaSQL()

                If pxSTATO = "T" Then
                    nuovaform6.Opacity = 0.5
                    nuovaform6.VTrasparente = True
                Else
                    nuovaform6.Opacity = 1
                    nuovaform6.VTrasparente = False
                End If


            ' Unlike the other cases, this window gets its geometry and filters and builds its
            ' query before Show. It therefore appears directly at the stored place.
            Case "FormORDINIF"
                Dim nuovaform7 As New FormORDINIF
                nuovaform7.VConnection = DB1
                nuovaform7.VTipoConnessione = TipoConnessione
                nuovaform7.Text = "ORDINI FORNITORI"
                nuovaform7.Location = New Point(Pxposx, pxposy)
                nuovaform7.Size = New System.Drawing.Size(pxsizex, pxsizey)
                nuovaform7.VSalvaWidth = pxsizex
                nuovaform7.VSalvaHeight = pxsizey
                nuovaform7.Vprogr = pxprogressivo
                nuovaform7.VTIPOAPPLICAZIONE.Text = TipoApplicazione

                nuovaform7.VnrDoc1.Text = Kparam(1)
                nuovaform7.VnrDoc2.Text = Kparam(2)
                nuovaform7.VTipDoc1.Text = Kparam(3)
                nuovaform7.VTipDoc2.Text = Kparam(4)
                nuovaform7.VDTADOC1.Text = Kparam(5)
                nuovaform7.VDTADOC2.Text = Kparam(6)
                nuovaform7.VDataPrevistaConsegna1.Text = Kparam(7)
                nuovaform7.VDataPrevistaConsegna2.Text = Kparam(8)
                nuovaform7.VDataPrevistaConsegna1.Text = Kparam(9)
                nuovaform7.VDataPrevistaConsegna2.Text = Kparam(10)

                nuovaform7.Compilasql()
                nuovaform7.Show()

                If pxSTATO = "T" Then
                    nuovaform7.Opacity = 0.5
                    nuovaform7.VTrasparente = True
                Else
                    nuovaform7.Opacity = 1
                    nuovaform7.VTrasparente = False
                End If


            ' Windows from this case onward also receive DB2 as VConnection2, and their Compilasql
            ' takes entry 6 as an argument instead of reading it from a text box.
            Case "FormFatturatoMensile"

                Dim nuovaform8 As New FormFatturatoMensile
                ' VTIPOAPPLICAZIONE is filled first here, before the connections and before Show.
                nuovaform8.VTIPOAPPLICAZIONE.Text = TipoApplicazione
                nuovaform8.VConnection = DB1
                nuovaform8.VConnection2 = DB2
                nuovaform8.VTipoConnessione = TipoConnessione
                nuovaform8.Show()
                nuovaform8.Text = "Analisi Fatturato Mensile"
                nuovaform8.Location = New Point(Pxposx, pxposy)
                nuovaform8.Size = New System.Drawing.Size(pxsizex, pxsizey)
                nuovaform8.VSalvaWidth = pxsizex
                nuovaform8.VSalvaHeight = pxsizey
                nuovaform8.Vprogr = pxprogressivo

                ' Entries 1, 4, 7 and 8 fill the year and customer boxes. Entries 2, 3 and 5 are
                ' not read by this window.
                nuovaform8.VANNO.Text = Kparam(1)
                nuovaform8.VCodCli1.Text = Kparam(4)
                nuovaform8.VANNO2.Text = Kparam(7)
                nuovaform8.VANNO3.Text = Kparam(8)
                nuovaform8.Compilasql(Kparam(6))

                If pxSTATO = "T" Then
                    nuovaform8.Opacity = 0.5
                    nuovaform8.VTrasparente = True
                Else
                    nuovaform8.Opacity = 1
                    nuovaform8.VTrasparente = False
                End If

            Case "FormVenditeMensile"

                Dim nuovaform10 As New FormVenditeMensile
                nuovaform10.VTIPOAPPLICAZIONE.Text = TipoApplicazione
                nuovaform10.VConnection = DB1
                nuovaform10.VConnection2 = DB2
                nuovaform10.VTipoConnessione = TipoConnessione
                nuovaform10.Show()
                nuovaform10.Text = "Analisi Venduto Mensile"
                nuovaform10.Location = New Point(Pxposx, pxposy)
                nuovaform10.Size = New System.Drawing.Size(pxsizex, pxsizey)
                nuovaform10.VSalvaWidth = pxsizex
                nuovaform10.VSalvaHeight = pxsizey
                nuovaform10.Vprogr = pxprogressivo

                ' Entries 1 to 4 and 7 to 15 fill the year, part, customer, class, brand, season
                ' and date filters. Entry 6 goes to Compilasql and entry 5 is not read.
                nuovaform10.VANNO.Text = Kparam(1)
                nuovaform10.CodParte1.Text = Kparam(2)
                nuovaform10.Codparte2.Text = Kparam(3)
                nuovaform10.VCodCli1.Text = Kparam(4)
                nuovaform10.VANNO2.Text = Kparam(7)
                nuovaform10.VANNO3.Text = Kparam(8)
                nuovaform10.Vclasse1.Text = Kparam(9)
                nuovaform10.Vclasse2.Text = Kparam(10)
                nuovaform10.Vclasse3.Text = Kparam(11)
                nuovaform10.Vmarca.Text = Kparam(12)
                nuovaform10.Vstagione.Text = Kparam(13)
                nuovaform10.Vdata1.Text = Kparam(14)
                nuovaform10.Vdata2.Text = Kparam(15)

                nuovaform10.Compilasql(Kparam(6))

                If pxSTATO = "T" Then
                    nuovaform10.Opacity = 0.5
                    nuovaform10.VTrasparente = True
                Else
                    nuovaform10.Opacity = 1
                    nuovaform10.VTrasparente = False
                End If


            Case "FormVenditeDeposito"

                Dim nuovaform8x As New FormVenditeDeposito
                nuovaform8x.VTIPOAPPLICAZIONE.Text = TipoApplicazione
                nuovaform8x.vconnection = db1
                nuovaform8x.VConnection2 = DB2
                nuovaform8x.VTipoConnessione = TipoConnessione
                nuovaform8x.Show()
                nuovaform8x.Text = "Analisi Venduto Mensile"
                nuovaform8x.Location = New Point(Pxposx, pxposy)
                nuovaform8x.Size = New System.Drawing.Size(pxsizex, pxsizey)
                nuovaform8x.VSalvaWidth = pxsizex
                nuovaform8x.VSalvaHeight = pxsizey
                nuovaform8x.Vprogr = pxprogressivo

                ' Same layout as the monthly sales window, except that entries 5, 7 and 8 fill the
                ' three warehouse boxes instead of a customer and years.
                nuovaform8x.VANNO.Text = Kparam(1)
                nuovaform8x.CodParte1.Text = Kparam(2)
                nuovaform8x.Codparte2.Text = Kparam(3)
                nuovaform8x.VCodCli1.Text = Kparam(4)
                nuovaform8x.Vdeposito1.Text = Kparam(5)
                nuovaform8x.Vdeposito2.Text = Kparam(7)
                nuovaform8x.Vdeposito3.Text = Kparam(8)
                nuovaform8x.Vclasse1.Text = Kparam(9)
                nuovaform8x.Vclasse2.Text = Kparam(10)
                nuovaform8x.Vclasse3.Text = Kparam(11)
                nuovaform8x.Vmarca.Text = Kparam(12)
                nuovaform8x.Vstagione.Text = Kparam(13)
                nuovaform8x.Vdata1.Text = Kparam(14)
                nuovaform8x.Vdata2.Text = Kparam(15)

                nuovaform8x.Compilasql(Kparam(6))

                If pxSTATO = "T" Then
                    nuovaform8x.Opacity = 0.5
                    nuovaform8x.VTrasparente = True
                Else
                    nuovaform8x.Opacity = 1
                    nuovaform8x.VTrasparente = False
                End If

            Case "FormVenditeSettimana"

                Dim nuovaform9 As New FormVenditeSettimana
                nuovaform9.VTIPOAPPLICAZIONE.Text = TipoApplicazione
                nuovaform9.vconnection = db1
                nuovaform9.VConnection2 = DB2
                nuovaform9.VTipoConnessione = TipoConnessione
                nuovaform9.Show()
                nuovaform9.Text = "Analisi Venduto Settimanale"
                nuovaform9.Location = New Point(Pxposx, pxposy)
                nuovaform9.Size = New System.Drawing.Size(pxsizex, pxsizey)
                nuovaform9.VSalvaWidth = pxsizex
                nuovaform9.VSalvaHeight = pxsizey
                nuovaform9.Vprogr = pxprogressivo

                ' Same layout as the monthly sales window, plus entry 5 as a second customer code.
                nuovaform9.VANNO.Text = Kparam(1)
                nuovaform9.CodParte1.Text = Kparam(2)
                nuovaform9.Codparte2.Text = Kparam(3)
                nuovaform9.VCodCli1.Text = Kparam(4)
                nuovaform9.VCodCli2.Text = Kparam(5)
                nuovaform9.VANNO2.Text = Kparam(7)
                nuovaform9.VANNO3.Text = Kparam(8)
                nuovaform9.Vclasse1.Text = Kparam(9)
                nuovaform9.Vclasse2.Text = Kparam(10)
                nuovaform9.Vclasse3.Text = Kparam(11)
                nuovaform9.Vmarca.Text = Kparam(12)
                nuovaform9.Vstagione.Text = Kparam(13)
                nuovaform9.Vdata1.Text = Kparam(14)
                nuovaform9.Vdata2.Text = Kparam(15)

                nuovaform9.Compilasql(Kparam(6))

                If pxSTATO = "T" Then
                    nuovaform9.Opacity = 0.5
                    nuovaform9.VTrasparente = True
                Else
                    nuovaform9.Opacity = 1
                    nuovaform9.VTrasparente = False
                End If

            Case "FormVendutoOrario"

                ' The FormVendutoOrario type opens a FormCorrispettiviOrario window. The stored
                ' type name and the class name differ, so the Case text is what must match the
                ' CFGPANEL0F rows.
                Dim nuovaform9 As New FormCorrispettiviOrario
                nuovaform9.VTIPOAPPLICAZIONE.Text = TipoApplicazione
                nuovaform9.VConnection = DB1
                nuovaform9.VConnection2 = DB2
                nuovaform9.VTipoConnessione = TipoConnessione
                nuovaform9.Show()
                nuovaform9.Text = "Analisi Venduto per Fascia Oraria"
                nuovaform9.Location = New Point(Pxposx, pxposy)
                nuovaform9.Size = New System.Drawing.Size(pxsizex, pxsizey)
                nuovaform9.VSalvaWidth = pxsizex
                nuovaform9.VSalvaHeight = pxsizey
                nuovaform9.Vprogr = pxprogressivo

                nuovaform9.VANNO.Text = Kparam(1)
                nuovaform9.CodParte1.Text = Kparam(2)
                nuovaform9.Codparte2.Text = Kparam(3)
                nuovaform9.VCodCli1.Text = Kparam(4)
                nuovaform9.VANNO2.Text = Kparam(7)
                nuovaform9.VANNO3.Text = Kparam(8)
                nuovaform9.Vclasse1.Text = Kparam(9)
                nuovaform9.Vclasse2.Text = Kparam(10)
                nuovaform9.Vclasse3.Text = Kparam(11)
                nuovaform9.Vmarca.Text = Kparam(12)
                nuovaform9.Vstagione.Text = Kparam(13)
                nuovaform9.Vdata1.Text = Kparam(14)
                nuovaform9.Vdata2.Text = Kparam(15)
                ' Besides the monthly-sales layout, entries 16 and 17 fill the two hour boxes.
                nuovaform9.Vora1.Text = Kparam(16)
                nuovaform9.Vora2.Text = Kparam(17)

                nuovaform9.Compilasql(Kparam(6))

                If pxSTATO = "T" Then
                    nuovaform9.Opacity = 0.5
                    nuovaform9.VTrasparente = True
                Else
                    nuovaform9.Opacity = 1
                    nuovaform9.VTrasparente = False
                End If

            Case "FormOrdinatoFornMensile"

                Dim nuovaform11 As New FormOrdinatoFornMensile
                nuovaform11.VTIPOAPPLICAZIONE.Text = TipoApplicazione
                nuovaform11.VConnection = DB1
                nuovaform11.VConnection2 = DB2
                nuovaform11.VTipoConnessione = TipoConnessione
                nuovaform11.Show()
                nuovaform11.Text = "Analisi Ordinato Fornitori Mese"
                nuovaform11.Location = New Point(Pxposx, pxposy)
                nuovaform11.Size = New System.Drawing.Size(pxsizex, pxsizey)
                nuovaform11.VSalvaWidth = pxsizex
                nuovaform11.VSalvaHeight = pxsizey
                nuovaform11.Vprogr = pxprogressivo


                ' Entries 1, 4, 5, 7 and 8 fill the year and two code boxes; entry 6 goes to
                ' Compilasql.
                nuovaform11.VANNO.Text = Kparam(1)
                nuovaform11.VCodCli1.Text = Kparam(4)
                nuovaform11.VCodCli2.Text = Kparam(5)
                nuovaform11.VANNO2.Text = Kparam(7)
                nuovaform11.VANNO3.Text = Kparam(8)
                nuovaform11.Compilasql(Kparam(6))

                If pxSTATO = "T" Then
                    nuovaform11.Opacity = 0.5
                    nuovaform11.VTrasparente = True
                Else
                    nuovaform11.Opacity = 1
                    nuovaform11.VTrasparente = False
                End If

            Case "FormVenditeClasse"


                Dim nuovaform12 As New FormVenditeClasse
                nuovaform12.VTIPOAPPLICAZIONE.Text = TipoApplicazione
                nuovaform12.vconnection = db1
                nuovaform12.VConnection2 = DB2
                nuovaform12.VTipoConnessione = TipoConnessione
                nuovaform12.Show()
                nuovaform12.Text = "Analisi Venduto per Categoria"
                nuovaform12.Location = New Point(Pxposx, pxposy)
                nuovaform12.Size = New System.Drawing.Size(pxsizex, pxsizey)
                nuovaform12.VSalvaWidth = pxsizex
                nuovaform12.VSalvaHeight = pxsizey
                nuovaform12.Vprogr = pxprogressivo

                nuovaform12.VANNO.Text = Kparam(1)
                nuovaform12.CodParte1.Text = Kparam(2)
                nuovaform12.Codparte2.Text = Kparam(3)
                nuovaform12.VCodCli1.Text = Kparam(4)
                nuovaform12.VANNO2.Text = Kparam(7)
                nuovaform12.VANNO3.Text = Kparam(8)
                nuovaform12.Vclasse1.Text = Kparam(9)
                nuovaform12.Vclasse2.Text = Kparam(10)
                nuovaform12.Vclasse3.Text = Kparam(11)
                nuovaform12.Vmarca.Text = Kparam(12)
                nuovaform12.Vstagione.Text = Kparam(13)
                nuovaform12.Vdata1.Text = Kparam(14)
                nuovaform12.Vdata2.Text = Kparam(15)
                ' Entry 16 fills the lower-value threshold, on top of the monthly-sales layout.
                nuovaform12.VvaloreInferiore.Text = Kparam(16)


                nuovaform12.Compilasql(Kparam(6))

                If pxSTATO = "T" Then
                    nuovaform12.Opacity = 0.5
                    nuovaform12.VTrasparente = True
                Else
                    nuovaform12.Opacity = 1
                    nuovaform12.VTrasparente = False
                End If

            Case "FormVendutoDaIncassare"

                Dim nuovaform13 As New FormVendutoDaIncassare
                nuovaform13.VConnection = DB1
                nuovaform13.VTipoConnessione = TipoConnessione
                nuovaform13.Show()
                nuovaform13.Text = "Analisi Fatturato da Incassare"
                nuovaform13.Location = New Point(Pxposx, pxposy)
                nuovaform13.Size = New System.Drawing.Size(pxsizex, pxsizey)
                nuovaform13.VSalvaWidth = pxsizex
                nuovaform13.VSalvaHeight = pxsizey
                nuovaform13.Vprogr = pxprogressivo
                nuovaform13.VTIPOAPPLICAZIONE.Text = TipoApplicazione

                nuovaform13.VANNO.Text = Kparam(1)
                nuovaform13.VCodCli1.Text = Kparam(4)
                nuovaform13.VCodCli2.Text = Kparam(5)

                nuovaform13.Compilasql()

                ' The splitter is set to 400 pixels after the query runs and after the window has
                ' its saved size. Its stored size does not restore this position.
                nuovaform13.SplitContainer1.SplitterDistance = 400

                If pxSTATO = "T" Then
                    nuovaform13.Opacity = 0.5
                    nuovaform13.VTrasparente = True
                Else
                    nuovaform13.Opacity = 1
                    nuovaform13.VTrasparente = False
                End If


            Case "FormAcquistatoDaPagare"

                Dim nuovaform14 As New FormAcquistatoDaPagare
                nuovaform14.VConnection = DB1
                nuovaform14.VTipoConnessione = TipoConnessione
                nuovaform14.Show()
                nuovaform14.Text = "Analisi Acquistato da Pagare"
                nuovaform14.Location = New Point(Pxposx, pxposy)
                nuovaform14.Size = New System.Drawing.Size(pxsizex, pxsizey)
                nuovaform14.VSalvaWidth = pxsizex
                nuovaform14.VSalvaHeight = pxsizey
                nuovaform14.Vprogr = pxprogressivo
                nuovaform14.VTIPOAPPLICAZIONE.Text = TipoApplicazione

                nuovaform14.VANNO.Text = Kparam(1)
                nuovaform14.VCodCli1.Text = Kparam(4)
                nuovaform14.VCodCli2.Text = Kparam(5)

                nuovaform14.Compilasql()

                nuovaform14.SplitContainer1.SplitterDistance = 400

                If pxSTATO = "T" Then
                    nuovaform14.Opacity = 0.5
                    nuovaform14.VTrasparente = True
                Else
                    nuovaform14.Opacity = 1
                    nuovaform14.VTrasparente = False
                End If

            Case "FormSCADENZE"

                Dim nuovaform15 As New FormSCADENZE
                nuovaform15.VConnection = DB1
                nuovaform15.VConnection2 = DB2
                nuovaform15.VTipoConnessione = TipoConnessione
                nuovaform15.Show()
                nuovaform15.Text = "CALENDARIO SCADENZE"
                nuovaform15.Location = New Point(Pxposx, pxposy)
                nuovaform15.Size = New System.Drawing.Size(pxsizex, pxsizey)
                nuovaform15.VSalvaWidth = pxsizex
                nuovaform15.VSalvaHeight = pxsizey
                nuovaform15.Vprogr = pxprogressivo
                nuovaform15.VTIPOAPPLICAZIONE.Text = TipoApplicazione

                ' This window uses only entries 1 and 2, as a date range.
                nuovaform15.VDTADOC1.Text = Kparam(1)
                nuovaform15.VDTADOC2.Text = Kparam(2)

                nuovaform15.CompilaSQL()

                If pxSTATO = "T" Then
                    nuovaform15.Opacity = 0.5
                    nuovaform15.VTrasparente = True
                Else
                    nuovaform15.Opacity = 1
                    nuovaform15.VTrasparente = False
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Restores the saved windows type by type in this fixed order, which is also their opening
    ''' order on screen. Passing an empty Stato lets each row's own stored state decide. Types not
    ''' listed here, such as FormDocumenti or FormChartVendite, are never reopened at startup.
    ''' </summary>
    Sub RipristinaPannello()
        ApriDOCUMENTI("", "FormVenditeMensile")
        ApriDOCUMENTI("", "FormVenditeSettimana")
        ApriDOCUMENTI("", "FormFatturatoMensile")
        ApriDOCUMENTI("", "FormOrdinatoFornMensile")
        ApriDOCUMENTI("", "FormVendutoOrario")
        ApriDOCUMENTI("", "FormSCADENZE")
        ApriDOCUMENTI("", "FormVenditeClasse")
        ApriDOCUMENTI("", "FormVendutoDaIncassare")
        ApriDOCUMENTI("", "FormAcquistatoDaPagare")
        ApriDOCUMENTI("", "FormChartOrdini")
        ApriDOCUMENTI("", "FormVenditeDeposito")
    End Sub

    ''' <summary>
    ''' Ends the process immediately without saving the panel position.
    ''' </summary>
    Private Sub BFINE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A button-opened window starts with every filter entry set to a single space, which is
        ' not trimmed. Each window's CompilaSQL therefore receives blank filter text.
        Dim parametri() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                               " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                               " ", " ", " ", " ", " ", " ", " ", " "}

        Dim KPROGRESSIVO As Integer
        ' UltimoNumero is called with the user and window type, and its result becomes the new
        ' window's progressive.
        KPROGRESSIVO = UltimoNumero(User, "FormFatturatoMensile")
        ' A new window always opens at 1,1 with size 579 by 470 and state V, so it is fully opaque
        ' and may cover another new window.
        ApriNuovaForm("FormFatturatoMensile", 1, 1, 579, 470, KPROGRESSIVO, parametri, "V")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim KPROGRESSIVO As Integer
        ' Same pattern as Button1: a progressive from UltimoNumero, blank filters, the fixed 1,1
        ' position and 579 by 470 size.
        KPROGRESSIVO = UltimoNumero(User, "FormVenditeMensile")
        Dim parametri() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                     " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                     " ", " ", " ", " ", " ", " ", " ", " "}
        ApriNuovaForm("FormVenditeMensile", 1, 1, 579, 470, KPROGRESSIVO, parametri, "V")
    End Sub


    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim KPROGRESSIVO As Integer
        ' Opens a new weekly sales window with blank filters at the fixed starting geometry.
        KPROGRESSIVO = UltimoNumero(User, "FormVenditeSettimana")
        Dim parametri() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                     " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                     " ", " ", " ", " ", " ", " ", " ", " "}
        ApriNuovaForm("FormVenditeSettimana", 1, 1, 579, 470, KPROGRESSIVO, parametri, "V")
    End Sub

   
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim KPROGRESSIVO As Integer
        ' Opens a new sales-by-category window with blank filters at the fixed starting geometry.
        KPROGRESSIVO = UltimoNumero(User, "FormVenditeClasse")
        Dim parametri() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                     " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                     " ", " ", " ", " ", " ", " ", " ", " "}
        ApriNuovaForm("FormVenditeClasse", 1, 1, 579, 470, KPROGRESSIVO, parametri, "V")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim KPROGRESSIVO As Integer
        ' Opens a new warehouse sales window with blank filters at the fixed starting geometry.
        KPROGRESSIVO = UltimoNumero(User, "FormVenditeDeposito")
        Dim parametri() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                     " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                     " ", " ", " ", " ", " ", " ", " ", " "}
        ApriNuovaForm("FormVenditeDeposito", 1, 1, 579, 470, KPROGRESSIVO, parametri, "V")
    End Sub

   
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim KPROGRESSIVO As Integer
        ' The only button path to FormChartVendite, since startup never restores this type.
        KPROGRESSIVO = UltimoNumero(User, "FormChartVendite")
        Dim parametri() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                     " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
                     " ", " ", " ", " ", " ", " ", " ", " "}
        ApriNuovaForm("FormChartVendite", 1, 1, 579, 470, KPROGRESSIVO, parametri, "V")
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim KPROGRESSIVO As Integer
        ' Opens a new deadlines calendar with blank date range entries.
        KPROGRESSIVO = UltimoNumero(User, "FormSCADENZE")
        Dim parametri() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
       " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
       " ", " ", " ", " ", " ", " ", " ", " "}
        ApriNuovaForm("FormSCADENZE", 1, 1, 579, 470, KPROGRESSIVO, parametri, "V")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim KPROGRESSIVO As Integer
        ' Opens a new receivables window. Like the restored one, its splitter is set to 400 inside
        ' ApriNuovaForm.
        KPROGRESSIVO = UltimoNumero(User, "FormVendutoDaIncassare")
        Dim parametri() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
               " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
               " ", " ", " ", " ", " ", " ", " ", " "}
        ApriNuovaForm("FormVendutoDaIncassare", 1, 1, 579, 470, KPROGRESSIVO, parametri, "V")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim KPROGRESSIVO As Integer
        KPROGRESSIVO = UltimoNumero(User, "FormAcquistatoDaPagare")
        Dim parametri() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
               " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
               " ", " ", " ", " ", " ", " ", " ", " "}
        ApriNuovaForm("FormAcquistatoDaPagare", 1, 1, 579, 470, KPROGRESSIVO, parametri, "V")
    End Sub

    ''' <summary>
    ''' The position is saved before End, because End stops the process at once and no later handler
    ''' would run.
    ''' </summary>
    Private Sub BCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCLOSE.Click
        SalvaStato()
        End
    End Sub

    Private Sub Bminus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bminus.Click
        ' Only the panel is minimized; windows opened from it keep their own state.
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Saves the panel's current location and size under the same three key values Form1_Load reads
    ''' (user, MAIN, progressive 1). The next start then places the panel where it was closed.
    ''' </summary>
    Sub SalvaStato()
        Dim Wfld(10) As String
        Dim WVALORI(10) As String

        Wfld(0) = "FUSER"
        WVALORI(0) = "'" & Replace(User, "'", "''") & "'"
        Wfld(1) = "FAPPLICAZ"
        WVALORI(1) = "'MAIN'"
        Wfld(2) = "FPROGR"
        WVALORI(2) = "1"

        ' Width and height are written along with X and Y, but Form1_Load restores only the
        ' position. The size always comes from the scanned bitmap.
        SQLScrivi("CFGPANEL0F", Wfld, WVALORI, 2, User, "MAIN", _
                  Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height, Nothing, "1")

    End Sub

    Private Sub frmMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.myFormDragging = True
        ' Stored in client coordinates, that is, the offset of the press from the form's top-left
        ' client corner.
        Me.myPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub frmMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        Me.myFormDragging = False
    End Sub

    Private Sub frmMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If Me.myFormDragging Then
            ' The cursor is converted to screen coordinates, and the press offset plus the caption
            ' and border heights is subtracted. For example, a press at 10,5 with the cursor now
            ' at screen 300,200, caption 23 and border 1 gives a location of 290,171.
            Dim myNewLocation As Point = Me.PointToScreen(New Point(e.X, e.Y))
            myNewLocation.Offset(Me.myPointClicked.X * -1, (Me.myPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = myNewLocation
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim KPROGRESSIVO As Integer
        KPROGRESSIVO = UltimoNumero(User, "FormOrdinatoFornMensile")
        Dim parametri() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
       " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
       " ", " ", " ", " ", " ", " ", " ", " "}
        ApriNuovaForm("FormOrdinatoFornMensile", 1, 1, 579, 470, KPROGRESSIVO, parametri, "V")
    End Sub


    ''' <summary>
    ''' A press on Button10 also fires its Click on release. The gesture tracking here runs
    ''' alongside the normal button action.
    ''' </summary>
    Private Sub Button10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button10.MouseDown
        Me.mySpostaBottoni = True

        Me.PosizioneMouseDiPartenza = Me.PointToScreen(New Point(e.X, e.Y))

    End Sub
    ''' <summary>
    ''' Each tick runs the loop once and then disables the timer, so the timer fires only once for
    ''' each time Button10_MouseUp enables it.
    ''' </summary>
    Private Sub TimerSpostaBottoni_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSpostaBottoni.Tick
        Dim rif As Integer

        For rif = Button10.Location.Y To Button10.Location.Y - 72

            ' DoEvents lets the form repaint between position changes inside the loop.
            Application.DoEvents()

            Button10.Location = New Point(Button10.Location.X, rif)


        Next
        TimerSpostaBottoni.Enabled = False

    End Sub

    Private Sub Button10_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button10.MouseUp
        If Me.mySpostaBottoni Then
            Dim PosizioneMouseFinale As Point
            Dim PosizioneMouseFinale2 As Point


            PosizioneMouseFinale = Me.PointToScreen(New Point(e.X, e.Y))

            ' Both points are converted with the panel's PointToScreen, even though e holds
            ' Button10's client coordinates. Start and end therefore share the same offset, and
            ' only their difference matters.
            PosizioneMouseFinale2 = Me.PointToScreen(New Point(e.Location.X, e.Location.Y))
            If PosizioneMouseFinale.Y = PosizioneMouseFinale2.Y Then

                ' Only an upward gesture, where the release is higher on screen than the press,
                ' starts the timer. A release level with or below the press just clears the flag.
                If Me.PosizioneMouseDiPartenza.Y > PosizioneMouseFinale.Y Then

                    differenzaY = Me.PosizioneMouseDiPartenza.Y - PosizioneMouseFinale.Y
                    TimerSpostaBottoni.Enabled = True
                End If
                Me.mySpostaBottoni = False
            End If
        End If

    End Sub

 

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim KPROGRESSIVO As Integer
        ' Opens a new hourly sales window with blank filters at the fixed starting geometry.
        KPROGRESSIVO = UltimoNumero(User, "FormVendutoOrario")
        Dim parametri() As String = {" ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
               " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", _
               " ", " ", " ", " ", " ", " ", " ", " "}
        ApriNuovaForm("FormVendutoOrario", 1, 1, 579, 470, KPROGRESSIVO, parametri, "V")
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtTabelle.Click
        ' Shows the FTABELLE form through its default instance, so repeated clicks bring up the
        ' same form rather than new copies.
        FTABELLE.Show()
    End Sub

    Private Sub ButtUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtUpdate.Click

        ' The user is warned before the panel exits. The message box blocks until acknowledged, so
        ' the updater starts only after that.
        MsgBox("Attenzione il programma verrà chiuso automaticamente per ricercare eventuali aggiornamenti")

        Dim myProcess As New Process()

        myProcess.StartInfo.FileName = ServerDir & "GeUpdateSystem.exe"
        ' The company code is the only argument passed to the updater program in the server
        ' directory.
        myProcess.StartInfo.Arguments = Ditta
        myProcess.StartInfo.UseShellExecute = True
        ' Start returns without waiting for the updater, and End then exits at once. Nothing is
        ' saved on this path, so the panel position is not stored.
        myProcess.Start()

        End


    End Sub
End Class
