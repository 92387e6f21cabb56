Imports ADODB

Module Module1
    ''' <summary>
    ''' DB1 is the connection that T1 is opened against by SQLCancella, SQLScrivi, SQLLeggi and
    ''' UltimoNumero. Nothing in this module opens it, so it must already be open before any of
    ''' those routines is called.
    ''' </summary>
    Public DB1 As New ADODB.Connection
    ''' <summary>
    ''' DB2 is opened and closed inside AprifrmSplash alone, to read the company list and the key
    ''' from the database in ServerDir.
    ''' </summary>
    Public DB2 As New ADODB.Connection
    Public T As New ADODB.Recordset
    ''' <summary>
    ''' T1 is one recordset shared by every read, write, delete and numbering routine. Each routine
    ''' opens it and then closes it, so none of them may be called while another still holds it
    ''' open.
    ''' </summary>
    Public T1 As New ADODB.Recordset
    ''' <summary>
    ''' TD1 is used only by AprifrmSplash, against DB2.
    ''' </summary>
    Public TD1 As New ADODB.Recordset
    Public saveMaxDate As Date

    ''' <summary>
    ''' TipoConnessione picks the date literal syntax in DataConv. StringaConnect receives the Jet
    ''' connection string that AprifrmSplash builds.
    ''' </summary>
    Public FileToOpen, StampeDir, FotoDir, ServerDir, DirStampe, XDirDocumenti As String, XSMTP, MyEmail As String, TipoConnessione As String, StringaConnect As String
    ''' <summary>
    ''' Field holds indexes 0 to 300. SQLLeggi and MuoviFVField fill it by column position, so Num
    ''' passed to them must not exceed 300.
    ''' </summary>
    Public Kcampo(10) As String, Kvalore(10) As String, Field(300) As String, Abilitazione(300) As Boolean, Sdescrizione(300) As String, Stipo(300) As String
    ''' <summary>
    ''' XsiChain is True when SQLScrivi finds an existing row to edit and False when it adds a new
    ''' one. SQLLeggi sets it to False on a miss.
    ''' </summary>
    Public XsiChain, SiChain As Boolean
    ''' <summary>
    ''' StringaSQL is shared scratch text, overwritten by UltimoNumero and AprifrmSplash.
    ''' </summary>
    Public StringaSQL As String
    Public LocDir As String
    Public printInfo As ComponentGo.Calendars.PrintInformation
    ''' <summary>
    ''' This is the ANSI entry point of the Windows volume API, called only by GetSerialNumber with
    ''' fixed-size string buffers.
    ''' </summary>
    Private Declare Function GetVolumeInformation Lib "kernel32.dll" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer
    ''' <summary>
    ''' UltimoControllo is the last box highlighted by CursoreH or CursoreHBox, so CursoreN knows
    ''' which background to restore.
    ''' </summary>
    Public UltimoControllo As Control
    Public RitornaControllo1, RitornaControllo2, RitornaControllo3, RitornaControllo4, RitornaControllo5 As Control
    Public NumeroRitorna As Integer
    ''' <summary>
    ''' Pmsg carries the error text from CTRDATCON back to FormData. An empty string means the date
    ''' passed.
    ''' </summary>
    Public Pmsg As String

    'Alias Tasti
    Public Const F1 = 112
    ''' <summary>
    ''' These values equal the Windows Forms Keys codes, so F2 = 113 matches Keys.F2 and Esc = 27
    ''' matches Keys.Escape.
    ''' </summary>
    Public Const F2 = 113
    Public Const F3 = 114
    Public Const F4 = 115
    Public Const F5 = 116
    Public Const F6 = 117
    Public Const F7 = 118
    Public Const F8 = 119
    Public Const F9 = 120
    Public Const F10 = 121
    Public Const F11 = 122
    Public Const F12 = 123
    Public Const Esc = 27
    Public Const Ap = "'" ' OPPURE CHR(39) OPPURE Chr$(39)
    ' costanti stringa connessione

    Public InitUser, InitPassw, InitSoc, InitDescrDitta As String

    Public Icona As String
    Public AbilitaVerifica, FormTabelle As String

    Public Ditta As String
    'FORMULE
    Public xNumFormula As Integer
    Public xKformulas(50) As String
    Public xNformulas(50) As String
    ' Stampa
    Public sqlSTAMPA As String
    Public REPORTFILESTAMPA As String
    Public NomeStampante As String
    Public FORMULASTAMPA As String
    Public NomeReport As String

    Public NumeroScadenza As Integer
    Public DescrizioneScadenza As String
    Public TipoScadenza As String

    ''' <summary>
    ''' Builds a literal for the date part only, because the time is always written as midnight.
    ''' Year, month and day are padded to two-digit month and day, so month 3 and day 5 become 03
    ''' and 05.
    ''' </summary>
    Function DataConv(ByRef Dataggmmaa As Date) As String
        Dim XData As String
        Dim XAA As String
        Dim XMM As String
        Dim XGG As String
        XAA = CStr(Year(Dataggmmaa))
        XMM = Month(Dataggmmaa).ToString.PadLeft(2, "0")
        XGG = DateAndTime.Day(Dataggmmaa).ToString.PadLeft(2, "0")
        ' "SQL" gives CONVERT(DATETIME, 'YYYY-03-05 00:00:00', 102) and "MYS" gives 'YYYY-03-05
        ' 00:00:00'. "MDB", and any other value including an empty one, gives #YYYY/03/05#.
        Select Case TipoConnessione
            Case "SQL"
                XData = "CONVERT(DATETIME, '" & XAA & "-" & XMM & "-" & XGG & " 00:00:00', 102)"
            Case "MYS"
                XData = "'" & XAA & "-" & XMM & "-" & XGG & " 00:00:00'"

            Case "MDB"
                XData = "#" & XAA & "/" & XMM & "/" & XGG & "#"

            Case Else
                ' data conv. Ms Access
                XData = "#" & XAA & "/" & XMM & "/" & XGG & "#"


        End Select
        Return XData
    End Function

    ''' <summary>
    ''' Deletes the rows that match every key pair. Values are pasted in as they come, so text
    ''' values must arrive already wrapped in quotes and numbers bare. KCampo(0) is always used.
    ''' </summary>
    Sub SQLCancella(ByRef TableToopen As String, ByRef KCampo() As String, ByRef KValore() As String, ByRef KnrKEy As Integer)
        Dim Xsql As String
        Xsql = ""
        Dim r As Integer
        Xsql = "Delete From " & TableToopen & " Where (" & TableToopen & "." & KCampo(0) & " = " & KValore(0) & " ) "
        ' Extra pairs run from index 1 up to KnrKEy and stop at the first blank name. For example,
        ' with KnrKEy = 2 and names {"A","B",""}, only A and B are tested. KCampo needs KnrKEy + 1
        ' entries unless a blank ends the loop sooner.
        If KnrKEy > 0 Then
            For r = 1 To KnrKEy
                If Trim(KCampo(r)) = "" Then Exit For
                Xsql = Xsql & " And (" & TableToopen & "." & KCampo(r) & " = " & KValore(r) & " ) "
            Next
        End If
        T1.Open(Xsql, DB1, 1, 3)
        ' Table
    End Sub


    ''' <summary>
    ''' Inserts or updates one row. It selects by key, edits the first match or appends a new row,
    ''' copies the form values in through the routine for that table, and saves.
    ''' </summary>
    Sub SQLScrivi(ByRef FormName As System.Windows.Forms.Form, ByRef TableToopen As String, ByRef KCampo() As String, ByRef KValore() As String, ByRef KnrKEy As Integer)
        Dim Xsql As String
        Xsql = ""
        Dim r As Integer
        Xsql = "Select " & TableToopen & ".* From " & TableToopen & " Where (" & TableToopen & "." & KCampo(0) & " = " & KValore(0) & " ) "
        If KnrKEy > 0 Then
            For r = 1 To KnrKEy
                If Trim(KCampo(r)) = "" Then Exit For
                Xsql = Xsql & " And (" & TableToopen & "." & KCampo(r) & " = " & KValore(r) & " ) "
            Next
        End If
        T1.Open(Xsql, DB1, 1, 3)
        ' Finally covers only the steps after Open, and it runs whether the copy and Update
        ' succeed or fail.
        Try
        ' When rows exist, both EOF and BOF are False, and the cursor moves to the first match.
        If Not T1.EOF Or Not T1.BOF Then
            T1.MoveFirst()
        End If
        ' EOF and BOF are both True only when nothing matched. In that case a new row is started
        ' and XsiChain marks it as an insert.
        If T1.EOF Or T1.BOF Then
            T1.AddNew()
            XsiChain = False
        Else
            XsiChain = True
        End If
        ' Table
        Select Case TableToopen
            Case "SCADENZIARIO0F"
                ' Scadenze
                MuoveSCADENZIARIO0FVF(FormName)
            Case "TABELLE0F"
                ' Tabelle
                MuoveTABELLE0FVF()
        End Select
        T1.Update()
        Finally
            ' If copying or Update threw, the edit or new row is still pending. It is discarded so
            ' that Close is not refused.
            If T1.EditMode <> ADODB.EditModeEnum.adEditNone Then T1.CancelUpdate()
            T1.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Reads the first row that matches the key. When MuoviField is "FI", columns go into Field by
    ''' position; otherwise they go into the controls of the matching form. On a hit XsiChain keeps
    ''' its previous value.
    ''' </summary>
    Sub SQLLeggi(ByRef FormName As System.Windows.Forms.Form, ByVal TableToopen As String, ByRef KCampo() As String, ByRef KValore() As String, ByRef KnrKEy As Integer, ByRef MuoviField As String, ByRef Num As Integer)
        Dim Xsql As String
        Xsql = ""
        Dim r As Integer
        Xsql = "Select " & TableToopen & ".* From " & TableToopen & _
         " Where (" & TableToopen & "." & KCampo(0) & " = " & KValore(0) & " ) "
        If KnrKEy > 0 Then
            For r = 1 To KnrKEy
                If Trim(KCampo(r)) = "" Then Exit For
                Xsql = Xsql & " And (" & TableToopen & "." & KCampo(r) & " = " & KValore(r) & " ) "
            Next
        End If
        T1.Open(Xsql, DB1, 1, 3)
        If Not T1.EOF Or Not T1.BOF Then
            T1.MoveFirst()
        End If
        If T1.EOF Or T1.BOF Then
            XsiChain = False
            ' Num is the highest index, so Num + 1 entries become a single space. Example: Num = 4
            ' blanks Field(0) to Field(4).
            For r = 0 To Num
                Field(r) = " "
            Next
        Else
            ' Table
            Select Case TableToopen
                Case "SCADENZIARIO0F"
                    ' Scadenze
                    If MuoviField = "FI" Then
                        MuoviFVField(Num)
                    Else
                        MuoveSCADENZIARIO0FFV(FormName)
                    End If
                    ' These branches close T1 themselves and leave early. The final Close serves
                    ' the no-match path and the Case Else path.
                    T1.Close()
                    Exit Sub
                Case "TABELLE0F"
                    ' Tabelle
                    If MuoviField = "FI" Then
                        MuoviFVField(Num)
                    Else
                        MuoveTABELLE0FFv()
                    End If
                    T1.Close()
                    Exit Sub
                Case Else
                    If MuoviField = "FI" Then
                        MuoviFVField(Num)
                    End If
            End Select
        End If
        T1.Close()
    End Sub

    ''' <summary>
    ''' Copies the current T1 row into the text boxes of whichever table form FormTabelle names.
    ''' Both forms get the same thirteen columns. Each value is turned into text directly, so the
    ''' columns must not be Null.
    ''' </summary>
    Sub MuoveTABELLE0FFv()
        ' Table
        Select Case FormTabelle
            ' The form is picked by the string FormTabelle, not by a form reference. An unknown
            ' value copies nothing.
            Case "Ftabelle"
                With Ftabelle
                    .VKEY.Text = T1("Ttipo").Value
                    .VCodice.Text = T1("Tkey").Value
                    .Vdescr.Text = T1("Tdescrizione").Value
                    .Vcampo1.Text = T1("Tcampo1").Value
                    .VCampo2.Text = T1("Tcampo2").Value
                    .Vcampo3.Text = T1("Tcampo3").Value
                    .Vcampo4.Text = T1("Tcampo4").Value
                    .Vcampo5.Text = T1("Tcampo5").Value
                    .Vcampo6.Text = T1("Tcampo6").Value
                    .Vcampo7.Text = T1("Tcampo7").Value
                    .Vcampo8.Text = T1("Tcampo8").Value
                    .Vcampo9.Text = T1("Tcampo9").Value
                    .Vcampo10.Text = T1("Tcampo10").Value

                End With
            Case "FtabelleUSER"
                With FtabelleUSER
                    .VKEY.Text = T1("Ttipo").Value
                    .VCodice.Text = T1("Tkey").Value
                    .Vdescr.Text = T1("Tdescrizione").Value
                    .Vcampo1.Text = T1("Tcampo1").Value
                    .Vcampo2.Text = T1("Tcampo2").Value
                    .Vcampo3.Text = T1("Tcampo3").Value
                    .Vcampo4.Text = T1("Tcampo4").Value
                    .Vcampo5.Text = T1("Tcampo5").Value
                    .Vcampo6.Text = T1("Tcampo6").Value
                    .Vcampo7.Text = T1("Tcampo7").Value
                    .Vcampo8.Text = T1("Tcampo8").Value
                    .Vcampo9.Text = T1("Tcampo9").Value
                    .Vcampo10.Text = T1("Tcampo10").Value
                End With

        End Select

    End Sub

    ''' <summary>
    ''' Mirror of MuoveTABELLE0FFv: writes the text boxes of the form named by FormTabelle into the
    ''' current T1 row, ready for SQLScrivi to call Update.
    ''' </summary>
    Sub MuoveTABELLE0FVF()
        ' Table
        Select Case FormTabelle
            Case "Ftabelle"
                With Ftabelle
                    T1("Ttipo").Value = .VKEY.Text
                    T1("Tkey").Value = .VCodice.Text
                    T1("Tdescrizione").Value = .Vdescr.Text
                    T1("Tcampo1").Value = .Vcampo1.Text
                    T1("Tcampo2").Value = .VCampo2.Text
                    T1("Tcampo3").Value = .Vcampo3.Text
                    T1("Tcampo4").Value = .Vcampo4.Text
                    T1("Tcampo5").Value = .Vcampo5.Text
                    T1("Tcampo6").Value = .Vcampo6.Text
                    T1("Tcampo7").Value = .Vcampo7.Text
                    T1("Tcampo8").Value = .Vcampo8.Text
                    T1("Tcampo9").Value = .Vcampo9.Text
                    T1("Tcampo10").Value = .Vcampo10.Text
                End With
            Case "FtabelleUSER"
                With FtabelleUSER
                    T1("Ttipo").Value = .VKEY.Text
                    T1("Tkey").Value = .VCodice.Text
                    T1("Tdescrizione").Value = .Vdescr.Text
                    T1("Tcampo1").Value = .Vcampo1.Text
                    T1("Tcampo2").Value = .Vcampo2.Text
                    T1("Tcampo3").Value = .Vcampo3.Text
                    T1("Tcampo4").Value = .Vcampo4.Text
                    T1("Tcampo5").Value = .Vcampo5.Text
                    T1("Tcampo6").Value = .Vcampo6.Text
                    T1("Tcampo7").Value = .Vcampo7.Text
                    T1("Tcampo8").Value = .Vcampo8.Text
                    T1("Tcampo9").Value = .Vcampo9.Text
                    T1("Tcampo10").Value = .Vcampo10.Text
                End With
        End Select
    End Sub
    ''' <summary>
    ''' FormName is used only for its Name. The values go to the default instance of the form with
    ''' that name. Only FScadCantieri receives the order number and order year.
    ''' </summary>
    Sub MuoveSCADENZIARIO0FFV(ByRef FormName As System.Windows.Forms.Form)
        ' Scadenze

        Select Case FormName.Name
            Case "FScadCantieri"
                With FScadCantieri
                    .VNrScadenza.Text = T1("NrScadenza").Value
                    .VdataScadenza.Text = T1("FdataScadenza").Value
                    .Vdescrizione.Text = T1("Fdescrizione").Value
                    .Vcliente.Text = T1("Fcliente").Value
                    .VdataChiusura.Text = T1("FDATACHIUSURA").Value
                    .VTipoScadenza.Text = T1("FTipoScadenza").Value
                    .Vcantiere.Text = T1("Fcantiere").Value
                    .Vcommessa.Text = T1("Fcommessa").Value
                    .VannoCommessa.Text = T1("FannoCommessa").Value
                    .VggAnticipo.Text = T1("FggAnticipo").Value
                End With
            Case "FScadenze"
                With FScadenze
                    .VNrScadenza.Text = T1("NrScadenza").Value
                    .VdataScadenza.Text = T1("FdataScadenza").Value
                    .Vdescrizione.Text = T1("Fdescrizione").Value
                    .Vcliente.Text = T1("Fcliente").Value
                    .VdataChiusura.Text = T1("FDATACHIUSURA").Value
                    .VTipoScadenza.Text = T1("FTipoScadenza").Value
                    .Vcantiere.Text = T1("Fcantiere").Value
                    .VggAnticipo.Text = T1("FggAnticipo").Value
                End With
        End Select

    End Sub

    ''' <summary>
    ''' Writes the form into the current T1 row. FScadenze has no order fields, so Fcommessa and
    ''' FannoCommessa are stored as 0. Both forms write MacroGruppo, which the read routine does not
    ''' load back.
    ''' </summary>
    Sub MuoveSCADENZIARIO0FVF(ByRef FormName As System.Windows.Forms.Form)
        'Scadenze

        Select Case FormName.Name

            Case "FScadCantieri"
                With FScadCantieri

                    T1("NrScadenza").Value = .VNrScadenza.Text
                    T1("FdataScadenza").Value = .VdataScadenza.Text
                    T1("Fdescrizione").Value = .Vdescrizione.Text
                    T1("Fcliente").Value = .Vcliente.Text
                    T1("FDATACHIUSURA").Value = .VdataChiusura.Text
                    T1("FTipoScadenza").Value = .VTipoScadenza.Text
                    T1("Fcantiere").Value = .Vcantiere.Text
                    T1("Fcommessa").Value = .Vcommessa.Text
                    T1("FannoCommessa").Value = .VannoCommessa.Text
                    T1("FggAnticipo").Value = .VggAnticipo.Text
                    T1("MacroGruppo").Value = .VmacroGruppo.Text
                End With
            Case "FScadenze"
                With FScadenze

                    T1("NrScadenza").Value = .VNrScadenza.Text
                    T1("FdataScadenza").Value = .VdataScadenza.Text
                    T1("Fdescrizione").Value = .Vdescrizione.Text
                    T1("Fcliente").Value = .Vcliente.Text
                    T1("FDATACHIUSURA").Value = .VdataChiusura.Text
                    T1("FTipoScadenza").Value = .VTipoScadenza.Text
                    T1("Fcantiere").Value = .Vcantiere.Text
                    T1("Fcommessa").Value = 0
                    T1("FannoCommessa").Value = 0
                    T1("FggAnticipo").Value = .VggAnticipo.Text
                    T1("MacroGruppo").Value = .VmacroGruppo.Text
                End With
        End Select

    End Sub

    ''' <summary>
    ''' Empties the whole Field array, then copies columns 0 to Num by position. Null columns stay
    ''' Nothing, whereas SQLLeggi uses a single space when no row matches.
    ''' </summary>
    Sub MuoviFVField(ByRef Num As Integer)
        Dim I As Integer
        Array.Clear(Field, 0, Field.Length)

        ' An index past the last column raises an error that is skipped. For example, Num = 5 on a
        ' three-column row fills Field(0) to Field(2) and leaves Field(3) to Field(5) as Nothing.
        On Error GoTo Fineok
        For I = 0 To Num
            If Not (IsDBNull(T1.Fields(I).Value)) Then
                Field(I) = T1.Fields(I).Value
            End If
        Next I
        Exit Sub
Fineok:
        Resume Next
    End Sub

    ''' <summary>
    ''' Besides returning False for a missing path, it shows a message box, so callers do not need
    ''' to show their own.
    ''' </summary>
    Public Function FileExists(ByRef Path As String) As Boolean
        If My.Computer.FileSystem.FileExists(Path) Then
            FileExists = True
        Else
            FileExists = False
            MsgBox("File " & Path & " Non Trovato")
        End If
    End Function

    ''' <summary>
    ''' Selects all the text, tints the background and records the combo box, so that CursoreN can
    ''' restore it when focus leaves.
    ''' </summary>
    Sub CursoreHBox(ByRef Xcontrol As ComboBox)
        Xcontrol.SelectionStart = 0
        Xcontrol.SelectionLength = Len(Xcontrol.Text)
        Xcontrol.BackColor = System.Drawing.Color.PapayaWhip
        Xcontrol.SelectAll()
        UltimoControllo = Xcontrol
    End Sub

    ''' <summary>
    ''' Same as CursoreHBox, for a text box.
    ''' </summary>
    Sub CursoreH(ByRef Xcontrol As TextBox)
        Xcontrol.SelectionStart = 0
        Xcontrol.SelectionLength = Len(Xcontrol.Text)
        Xcontrol.BackColor = System.Drawing.Color.PapayaWhip
        Xcontrol.SelectAll()
        UltimoControllo = Xcontrol
    End Sub

    ''' <summary>
    ''' Restores the last highlighted control to a fixed OLE colour. The error trap makes the call
    ''' do nothing when no control has been highlighted yet.
    ''' </summary>
    Sub CursoreN()
        On Error GoTo L0
        UltimoControllo.BackColor = System.Drawing.ColorTranslator.FromOle(&H80000005)

L0:
    End Sub

    ''' <summary>
    ''' Waits without freezing the window by pumping messages in a loop, so other events can run
    ''' during the wait. A zero or negative count returns at once.
    ''' </summary>
    Sub WaitSecs(ByRef secs As Integer)
        Dim StartTime As Date
        StartTime = DateTime.Now
        Do While DateTime.Now < StartTime.AddSeconds(secs)
            System.Windows.Forms.Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Walks every nested child, so a text box inside a panel or group is cleared too. Other
    ''' control types, such as combo boxes, keep their text.
    ''' </summary>
    Sub ClearControls(ByVal ctrl As Control)
        Dim ctrlChild As Control
        If (TypeOf ctrl Is TextBox) Then ctrl.Text = ""
        For Each ctrlChild In ctrl.Controls
            ClearControls(ctrlChild)
        Next
    End Sub
    Sub SbiancaLVDett(ByRef Xcontrol As ListView)
        Xcontrol.Items.Clear()
    End Sub
    Sub SbiancaLVTesta(ByRef Xcontrol As ListView)
        Xcontrol.Columns.Clear()
    End Sub
    ''' <summary>
    ''' Only the first letter of allinea counts: S is left, D and K are right, C is centre. Any
    ''' other letter leaves the default, which is left. An empty string throws in Substring.
    ''' </summary>
    Sub CaricaLVTesta(ByRef stringa As String, ByRef Lunghezza As Integer, ByRef Xcontrol As ListView, ByVal allinea As String)
        Dim align As HorizontalAlignment
        Select Case allinea.Substring(0, 1)
            Case "S"
                align = HorizontalAlignment.Left
            Case "D"
                align = HorizontalAlignment.Right
            Case "K"
                align = HorizontalAlignment.Right
            Case "C"
                align = HorizontalAlignment.Center
        End Select
        Xcontrol.Columns.Add(stringa, Lunghezza, align)
    End Sub

    ''' <summary>
    ''' Even item indexes get color1 and odd ones get color2. Sub-items copy the row colour so the
    ''' band spans every column.
    ''' </summary>
    Sub ColoraListView(ByVal LV As ListView, ByVal color1 As Color, ByVal color2 As Color)
        For Each item As ListViewItem In LV.Items
            If (item.Index Mod 2) = 0 Then
                item.BackColor = color1
            Else
                item.BackColor = color2
            End If
            For Each subItem As ListViewItem.ListViewSubItem In item.SubItems
                subItem.BackColor = item.BackColor
            Next
        Next

    End Sub

    ' check null
    Public Function NoNULL(ByRef Xcontrol As String, ByVal tipo As String) As String
        ' "A" returns the trimmed text, or a single space when it is blank. "N" returns a number
        ' rebuilt through CDbl, so " 007 " gives "7" and non-numeric text gives "0". Any other
        ' type returns the text trimmed.
        Dim wKField As String

        wKField = Trim(Xcontrol)
        Select Case tipo
            Case "A"
                If Trim(Xcontrol) = "" Then
                    wKField = " "
                End If
            Case "N"
                If IsNumeric(Trim(Xcontrol)) Then
                    wKField = CDbl(Trim(Xcontrol))
                Else
                    wKField = "0"
                End If
        End Select

        Return wKField
    End Function

    ''' <summary>
    ''' Turns typed dates into separated form. Eight digits ddmmyyyy become dd/mm/yyyy, and six
    ''' digits ddmmyy become dd/mm/20yy. Text that does not start with a digit returns "00.00.00"
    ''' without any check.
    ''' </summary>
    Function FormData(ByRef xData As String) As String
        ' da data compatta a data edit
        Dim CheckData As String
        CheckData = "00.00.00"
        FormData = "00.00.00"
        Pmsg = ""
        If Left(xData, 1) >= "0" And Left(xData, 1) <= "9" Then
            ' xData is ByRef, so this normalising also changes the caller's variable.
            If xData = "0.00.00" Or xData = "00:00:00" Then xData = "00.00.00"
            ' trovato un numere
            If Mid(xData, 3, 1) <> "/" And Mid(xData, 3, 1) <> "/" And Mid(xData, 3, 1) <> "." And Mid(xData, 3, 1) <> "." Then

                ' trasformo in data con "/"
                If Len(xData) = 8 Then
                    CheckData = Mid(xData, 1, 2) & "/" & Mid(xData, 3, 2) & "/" & Mid(xData, 5, 4)
                    FormData = CheckData
                ElseIf Len(xData) = 6 Then
                    CheckData = Mid(xData, 1, 2) & "/" & Mid(xData, 3, 2) & "/" & "20" & Mid(xData, 5, 2)
                    FormData = CheckData
                End If
            End If
            ' And binds tighter than Or, so the input passes as it is only when positions 3 and 6
            ' are both slashes or both dots.
            If Mid(xData, 3, 1) = "/" And Mid(xData, 6, 1) = "/" Or _
               Mid(xData, 3, 1) = "." And Mid(xData, 6, 1) = "." Then
                CheckData = xData
                FormData = CheckData
            End If

            Pmsg = ""
            ' The zero date is not validated, so it comes back as an accepted empty date.
            If FormData <> "00.00.00" Then
                CTRDATCON(FormData)
            End If
            ' A failed check shows the message and returns an empty string, which callers can test
            ' for.
            If Pmsg <> "" Then
                MsgBox(Pmsg)
                FormData = ""
            End If
        End If
    End Function
    ''' <summary>
    ''' Validates with IsDate, which follows the current locale's day and month order. Error 13, the
    ''' type-mismatch error, is given the same message as an invalid date.
    ''' </summary>
    Sub CTRDATCON(ByRef CTRDATA As String)
        On Error GoTo L0
        Pmsg = ""
        If Not IsDate(CTRDATA) Then
            Pmsg = "ATTENZIONE DATA  ERRATA"
            Exit Sub
        End If
        Exit Sub
L0:
        Select Case Err.Number
            Case 13 ' data errata
                Pmsg = "ATTENZIONE DATA  ERRATA"
                Resume Next
            Case Else
        End Select
        Resume Next
    End Sub

    ''' <summary>
    ''' Returns the next free NrScadenza: the highest number at or below the ceiling, plus 1. For
    ''' example, highest 41 gives 42, and an empty table gives 1. Any other table name returns 0.
    ''' </summary>
    Function UltimoNumero(ByRef TableToopen As String) As Double
        Dim Xsql As String
        Select Case TableToopen
            Case "SCADENZIARIO0F" ' Scadenze
                UltimoNumero = 99999999

                StringaSQL = "Select " & TableToopen & ".* From " & TableToopen & _
                             " Where (" & TableToopen & ".NrScadenza <= " & UltimoNumero & " ) "
                Xsql = " Order by " & TableToopen & ".NrScadenza"
                ' Rows come in ascending order, so the last row holds the highest number.
                T1.Open(StringaSQL & Xsql, DB1, 1, 3)
                If T1.EOF Or T1.BOF Then
                    ' No record found
                    UltimoNumero = "1"
                Else
                    T1.MoveLast()
                    ' Val reads the leading digits of the field and gives 0 for non-numeric text.
                    UltimoNumero = Val(T1.Fields("NrScadenza").Value) + 1
                End If
                T1.Close()
        End Select

    End Function
    ''' <summary>
    ''' Returns the working folder in lower case, always ending with a backslash. For example,
    ''' C:\App becomes c:\app\.
    ''' </summary>
    Public Function PathCur() As String
        PathCur = LCase$(Environment.CurrentDirectory)
        If Right(Environment.CurrentDirectory, 1) <> "\" Then
            PathCur = PathCur & "\"
        End If
    End Function

    ''' <summary>
    ''' Prepares the splash screen in a fixed order. It reads the INI paths, opens the company
    ''' database, fills the company list and key, closes the database, and then shows version
    ''' details. Several module fields, ServerDir, FotoDir and Icona, are set here for the rest of
    ''' the program.
    ''' </summary>
    Public Sub AprifrmSplash()
        ' This local Ditta hides the module field of the same name, so the module-level Ditta is
        ' not set here.
        Dim a, b, c As String, Ditta As String
        Dim xsocieta(10) As String, xnomesocieta(100) As String
        Dim utente As String, DESCRDITTA As String
        Dim CODICEDITTA As String
        Dim FileIni As String
        Dim DirLocale As String
        Dim DirImmagini As String
        Dim DirMaster As String
        Dim DirServer As String, DirFoto As String
        Dim wDirImmagini As String, wDirMaster As String


        ' The volume serial of drive C comes back as an Integer and is shown as text in the
        ' software code box.
        c = GetSerialNumber("C:\")
        c = Trim(c)

        With frmSplash
            frmSplash.txtSoftwareCode.Text = c
            ' *** Lettura INI *** '

            ' NOMINATIVO UTILIZZATORE, SOCIET0, NOME SOCIET0, PERCORSO DIRECTORY LOCALI , PERCORSO DIRECTORY IMMAGINI,PERCORSO DIRECTORY MASTER.BTR
            FileIni = "c:\GEstionale.INI"

            ' File number 1 is used. Opening fails if the INI is missing, and reading fails if it
            ' has fewer than seven lines.
            FileOpen(1, FileIni, OpenMode.Input)

            ' The INI line order is fixed: local folder, user, company, images folder, master
            ' folder, server folder, photo folder.
            DirLocale = LineInput(1)
            utente = LineInput(1)
            Ditta = LineInput(1)
            DirImmagini = LineInput(1)
            DirMaster = LineInput(1)
            DirServer = LineInput(1)
            DirFoto = LineInput(1)
            FileClose(1)
            Icona = DirLocale

            .Vutente.Text = utente

            ' These INI-derived values are reset before the company list is read, so the INI
            ' company reaches the screen only through Vsocieta.
            CODICEDITTA = Left(Ditta, 2)
            DESCRDITTA = Mid(Ditta, 4, 30)
            wDirImmagini = Trim(DirImmagini)
            wDirMaster = Trim(DirMaster)

            ' File names are appended straight onto ServerDir, so the INI line must end with a
            ' backslash.
            ServerDir = Trim(DirServer)
            ' Percorso delle immegini legate all'azienda
            FotoDir = Trim(DirFoto)

            a = "GESTIONALE"

            .Vsocieta.Text = Mid(Ditta, 1, 2)
            ' The logo and the company database are both expected under the server folder.
            .ImgPgm.Image = System.Drawing.Image.FromFile(ServerDir & "ICO\Logo.jpg")
            b = ServerDir & "EvtaVan.MDB"
            StringaConnect = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" & b & ";;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER"
            DB2.ConnectionString = StringaConnect
            ' This allows up to 40 seconds for the connection to open.
            DB2.ConnectionTimeout = 40
            DB2.Open()

            CODICEDITTA = ""
            DESCRDITTA = ""

            ' Each code is padded to two characters, so 7 shows as "07". The first row in code
            ' order becomes the default company.
            StringaSQL = "Select DITTE0F.* From DITTE0F Order by CODICEDITTA"
            TD1.Open(StringaSQL, DB2, 1, 3)
            Do Until TD1.EOF
                .VsocietaCombo.Items.Add(Right("00" & TD1("CODICEDITTA").Value, 2) & " " & TD1("DESCRDITTA").Value)
                If CODICEDITTA = "" Then
                    CODICEDITTA = Right("00" & TD1("CODICEDITTA").Value, 2)
                    DESCRDITTA = TD1("DESCRDITTA").Value
                End If
                TD1.MoveNext()
            Loop
            TD1.Close()

            ' Only the row keyed 'A' is read. If it is missing, the key box keeps its designer
            ' text.
            StringaSQL = "Select SNUMBER0F.* From SNUMBER0F WHERE SKEY = 'A'"
            TD1.Open(StringaSQL, DB2, 1, 3)
            If Not TD1.EOF Or Not TD1.BOF Then
                TD1.MoveFirst()
            End If
            ' Both EOF and BOF must be False before the field is read, which guards against an
            ' empty result.
            If Not TD1.EOF And Not TD1.BOF Then
                .txtLiberationKey.Text = TD1("SNUMBER").Value
            End If
            TD1.Close()
            ' DB2 is needed only during the splash and is closed as soon as both lookups end.
            DB2.Close()

            ' If DITTE0F is empty, the combo shows a single space.
            .VsocietaCombo.Text = CODICEDITTA & " " & DESCRDITTA

            'VERSION
            .lblVersion.Text = "Versione " & _
                (System.Diagnostics.FileVersionInfo.GetVersionInfo _
                (System.Reflection.Assembly.GetExecutingAssembly.Location).FileMajorPart _
                & "." & System.Diagnostics.FileVersionInfo.GetVersionInfo _
                (System.Reflection.Assembly.GetExecutingAssembly.Location). _
                FileMinorPart)

            'COPYRIGHT
            .lblCopyright.Text = "Copyright : " & _
                System.Diagnostics.FileVersionInfo.GetVersionInfo _
                (System.Reflection.Assembly.GetExecutingAssembly.Location). _
                LegalCopyright

            ' OS : the Comments property is filled with the platform description
            .lblOS.Text = "Piattaforma : " & System.Diagnostics.FileVersionInfo.GetVersionInfo _
                (System.Reflection.Assembly.GetExecutingAssembly.Location).Comments

            ' Focus goes to the password box, because the user and company are already filled in.
            .Vpassw.Focus()

        End With
    End Sub

    ''' <summary>
    ''' Passes 255-character buffers for the volume and file system names and returns only the
    ''' serial number. The serial can be negative because it is stored in a signed Integer.
    ''' </summary>
    Public Function GetSerialNumber(ByRef strDrive As String) As Integer
        GetSerialNumber = 0
        Dim lRetVal As Integer
        Dim strVolName, strFSName As String
        Dim iDummy, srtVSNum, srtFSNum As Integer
        strVolName = New String(Chr(0), 255)
        strFSName = New String(Chr(0), 255)
        lRetVal = GetVolumeInformation((strDrive), strVolName, Len(strVolName), srtVSNum, iDummy, srtFSNum, strFSName, Len(strFSName))
        GetSerialNumber = srtVSNum
    End Function

    ''' <summary>
    ''' True when one value's set bits are all contained in the other's. For example, 4 and 6 give 4
    ''' And 6 = 4, so True, while 3 and 4 give 0, so False. Zero with any value is True.
    ''' </summary>
    Public Function IsTrue(ByVal nVal1 As Integer, ByVal nVal2 As Integer) As Boolean
        If (nVal1 And nVal2) = nVal1 Or (nVal1 And nVal2) = nVal2 Then
            Return True
        Else
            Return False
        End If
    End Function

End Module
