Imports Geconnect.Geconnect
Imports EvtaVan.Module_DB
Module Module1
    ''' <summary>
    ''' DB1 and DB2 are single instances shared by the whole program. Every helper in this module
    ''' opens its recordsets on DB2, so DB2 has to be open before any of them is called.
    ''' </summary>
    Public DB1 As New ADODB.Connection '  vedere variabile TipoConnessione
    Public DB2 As New ADODB.Connection '  vedere variabile TipoConnessione
    ''' <summary>
    ''' Tracks whether FormVenditeSettimana is expanded. It starts True and, being module-level, is
    ''' shared by every form that reads it.
    ''' </summary>
    Public apri As Boolean = True
    ''' <summary>
    ''' DBR is the connection handed to the lookup dialogs in FormVenditeSettimana, and DBR2 is
    ''' exposed there through VConnection2.
    ''' </summary>
    Public DBR As New ADODB.Connection
    Public DBR2 As New ADODB.Connection
    ''' <summary>
    ''' Ap holds a single quote, and CTRDATCON uses it in its message.
    ''' </summary>
    Public Const Ap As String = "'"
    ''' <summary>
    ''' Kcampo and Kvalore have indexes 0 to 10 and form parallel pairs, with the field name and its
    ''' SQL value at the same index, in the shape the SQL helpers below expect.
    ''' </summary>
    Public Kcampo(10) As String '  ATTENZIONE VARIABILE
    Public Kvalore(10) As String '  ATTENZIONE VARIABILE
    ''' <summary>
    ''' XsiChain records the outcome of the last key lookup. SQLScrivi, SQLScriviTabella and
    ''' SQLAggiornaStringasql set it True when a matching row existed and False when they added one.
    ''' SQLLeggi sets it only to False, on a miss.
    ''' </summary>
    Public XsiChain As Boolean
    Public User As String
    Public TipoConnessione As String
    Public InitDescrDitta As String
    Public FotoDir As String
    Public DirStampe As String
    Public ServerDir As String
    Public XDirDocumenti As String
    Public XSMTP As String
    Public MyEmail As String
    Public Ditta As String
    ''' <summary>
    ''' Days per month indexed by month number, so index 0 is only padding and GGMESE(2) is 28
    ''' whatever the year.
    ''' </summary>
    Public GGMESE() As Integer = {0, 31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
    Public Pmsg As String
    ''' <summary>
    ''' Returns the trimmed text, adjusted by type. With "A", blank input becomes a single space.
    ''' With "N", numeric text goes through CDbl and back to String, so " 007 " returns "7", and
    ''' anything non-numeric returns "0". Any other type returns the text only trimmed. The argument
    ''' is ByRef but is never changed.
    ''' </summary>
    Public Function NoNULL(ByRef Xcontrol As String, ByVal tipo As String) As String

        NoNULL = Trim(Xcontrol)
        Select Case tipo
            Case "A"
                If Trim(Xcontrol) = "" Then
                    NoNULL = " "

                End If
            Case "N"
                If IsNumeric(Trim(Xcontrol)) = True Then
                    NoNULL = CDbl(Trim(Xcontrol))
                Else
                    NoNULL = "0"
                End If
        End Select


    End Function


    ''' <summary>
    ''' Deletes the rows matching the key pairs. Index 0 is always used, and indexes 1 to KnrKEy are
    ''' added with And, stopping early at the first blank field name. Values are pasted in verbatim,
    ''' so callers quote text themselves. For example, FormVenditeSettimana passes FUSER, FAPPLICAZ
    ''' and FPROGR with KnrKEy 2, which gives three conditions joined by And.
    ''' </summary>
    Public Sub SQLCancella(ByRef TableToopen As String, _
                                ByRef KCampo() As String, _
                                ByRef KValore() As String, _
                                ByRef KnrKEy As Integer)


        Dim SQLChain As String = ""
        Dim Xrs As New ADODB.Recordset
        Dim k As Integer

        SQLChain = "Delete From " & TableToopen & " Where (" & TableToopen & "." & KCampo(0) & " = " & KValore(0) & " ) "


        If KnrKEy > 0 Then
            For k = 1 To KnrKEy
                If Trim(KCampo(k)) = "" Then
                    Exit For
                End If
                SQLChain = SQLChain & " And (" & TableToopen & "." & KCampo(k) & " = " & KValore(k) & " ) "
            Next k

        End If

        ' The DELETE runs by opening a recordset on DB2 with cursor type 1 (adOpenKeyset) and lock
        ' type 3 (adLockOptimistic), the same pair every helper here uses.
        Xrs.Open(SQLChain, DB2, 1, 3)

    End Sub
    'scrive record se non esiste, lo aggiorna se esiste
    'k key, c  field, valore
    Public Sub SQLScrivi(ByRef TableToopen As String, _
                         ByRef KCampo() As String, _
                         ByRef KValore() As String, _
                         ByRef KnrKEy As Integer, _
                         ByVal User As String, _
                         ByVal TipoApplicazione As String, _
                         ByVal pPOSX As Integer, _
                         ByVal pPOSY As Integer, _
                         ByVal pSIZEX As Integer, _
                         ByVal pSIZEY As Integer, _
                         ByVal pSTATO As String, _
                         ByVal Progressivo As Integer)


        'gestire record

        Dim SQLChain As String = ""
        ' SQLScrivi inserts or updates the row found by the key pairs, which are built the same
        ' way as in SQLCancella. For CFGPANEL0F it writes the owner keys, position, size and
        ' state. A new row also gets a single space in each of FPARAM1 to FPARAM30, while an
        ' existing row keeps whatever SQLAggiornaStringasql stored there. For any other table name
        ' no field is assigned before Update.
        Dim Xrs As New ADODB.Recordset
        Dim k As Integer


        SQLChain = "Select " & TableToopen & ".* From " & TableToopen & " Where (" & TableToopen & "." & KCampo(0) & " = " & KValore(0) & " ) "


        If KnrKEy > 0 Then
            For k = 1 To KnrKEy
                If Trim(KCampo(k)) = "" Then
                    Exit For
                End If
                SQLChain = SQLChain & " And (" & TableToopen & "." & KCampo(k) & " = " & KValore(k) & " ) "
            Next k

        End If

        Xrs.Open(SQLChain, DB2, 1, 3)
        ' The test is true unless both EOF and BOF are set, that is, whenever the query returned
        ' at least one row. Only the first match is then used.
        If Not Xrs.EOF = True Or Not Xrs.BOF = True Then
            Xrs.MoveFirst()
        End If
        'gestione campi in record
        If Xrs.EOF = True Or Xrs.BOF = True Then
            ' No row matched, so a new one is added and the key fields written below become its
            ' key.
            Xrs.AddNew()
            XsiChain = False

        Else
            XsiChain = True
        End If

        Select Case TableToopen
            Case "CFGPANEL0F"
                Xrs.Fields("FUSER").Value = User
                Xrs.Fields("FAPPLICAZ").Value = TipoApplicazione
                Xrs.Fields("FPROGR").Value = Progressivo
                Xrs.Fields("FPOSX").Value = pPOSX
                Xrs.Fields("FPOSY").Value = pPOSY
                Xrs.Fields("FSIZEX").Value = pSIZEX
                Xrs.Fields("FSIZEY").Value = pSIZEY
                Xrs.Fields("FSTATO").Value = pSTATO

                ' Parameters are blanked only on insert, so saving the geometry here never wipes
                ' saved parameters.
                If XsiChain = False Then
                    Xrs.Fields("FPARAM1").Value = " "
                    Xrs.Fields("FPARAM2").Value = " "
                    Xrs.Fields("FPARAM3").Value = " "
                    Xrs.Fields("FPARAM4").Value = " "
                    Xrs.Fields("FPARAM5").Value = " "
                    Xrs.Fields("FPARAM6").Value = " "
                    Xrs.Fields("FPARAM7").Value = " "
                    Xrs.Fields("FPARAM8").Value = " "
                    Xrs.Fields("FPARAM9").Value = " "
                    Xrs.Fields("FPARAM10").Value = " "
                    Xrs.Fields("FPARAM11").Value = " "
                    Xrs.Fields("FPARAM12").Value = " "
                    Xrs.Fields("FPARAM13").Value = " "
                    Xrs.Fields("FPARAM14").Value = " "
                    Xrs.Fields("FPARAM15").Value = " "
                    Xrs.Fields("FPARAM16").Value = " "
                    Xrs.Fields("FPARAM17").Value = " "
                    Xrs.Fields("FPARAM18").Value = " "
                    Xrs.Fields("FPARAM19").Value = " "
                    Xrs.Fields("FPARAM20").Value = " "
                    Xrs.Fields("FPARAM21").Value = " "
                    Xrs.Fields("FPARAM22").Value = " "
                    Xrs.Fields("FPARAM23").Value = " "
                    Xrs.Fields("FPARAM24").Value = " "
                    Xrs.Fields("FPARAM25").Value = " "
                    Xrs.Fields("FPARAM26").Value = " "
                    Xrs.Fields("FPARAM27").Value = " "
                    Xrs.Fields("FPARAM28").Value = " "
                    Xrs.Fields("FPARAM29").Value = " "
                    Xrs.Fields("FPARAM30").Value = " "

                End If

        End Select

        Xrs.Update()
        Xrs.Close()

    End Sub
    ''' <summary>
    ''' Looks up the row for the key pairs. On a miss XsiChain becomes False, and on a hit it keeps
    ''' whatever the previous call set. For CFGPANEL0F the method only checks whether the row exists
    ''' and copies nothing. For TABELLE0F the first matching row fills the FTABELLE form: Tkey and
    ''' Tdescrizione go into text boxes, and Tcampo1 to Tcampo10 go into Vend1 to Vend10, checked
    ''' only for the value "S".
    ''' </summary>
    Public Sub SQLLeggi(ByVal TableToopen As String, _
                                ByRef KCampo() As String, _
                                ByRef KValore() As String, _
                                ByRef KnrKEy As Integer, _
                                ByRef MuoviField As String, _
                                ByRef Num As Integer)

        Dim SQLChain As String = ""
        Dim Xrs As New ADODB.Recordset
        Dim k As Integer

        SQLChain = "Select " & TableToopen & ".* From " & TableToopen & " Where (" & TableToopen & "." & KCampo(0) & " = " & KValore(0) & " ) "
        If KnrKEy > 0 Then
            For k = 1 To KnrKEy
                If Trim(KCampo(k)) = "" Then
                    Exit For
                End If
                SQLChain = SQLChain & " And (" & TableToopen & "." & KCampo(k) & " = " & KValore(k) & " ) "

            Next k
        End If
        Xrs.Open(SQLChain, DB2, 1, 3)

        If Not Xrs.EOF = True Or Not Xrs.BOF = True Then
            Xrs.MoveFirst()

        End If
        If Xrs.EOF = True Or Xrs.BOF = True Then
            XsiChain = False
            Select Case TableToopen
                Case "CFGPANEL0F"
                    Xrs.Close()
                    Exit Sub
            End Select
        Else

            Select Case TableToopen
                Case "CFGPANEL0F"
                    Xrs.Close()


                    Exit Sub

                Case "TABELLE0F"

                    With FTABELLE

                        .Vkey.Text = Xrs.Fields("Tkey").Value '  il campo primario non lo faccio modificare
                        .Vdescrizione.Text = Xrs.Fields("Tdescrizione").Value
                        ' Any stored value other than "S", including the single space
                        ' SQLScriviTabella writes, leaves the box unchecked.
                        If Xrs.Fields("Tcampo1").Value = "S" Then .Vend1.Checked = True Else .Vend1.Checked = False
                        If Xrs.Fields("Tcampo2").Value = "S" Then .Vend2.Checked = True Else .Vend2.Checked = False
                        If Xrs.Fields("Tcampo3").Value = "S" Then .Vend3.Checked = True Else .Vend3.Checked = False
                        If Xrs.Fields("Tcampo4").Value = "S" Then .Vend4.Checked = True Else .Vend4.Checked = False
                        If Xrs.Fields("Tcampo5").Value = "S" Then .Vend5.Checked = True Else .Vend5.Checked = False
                        If Xrs.Fields("Tcampo6").Value = "S" Then .Vend6.Checked = True Else .Vend6.Checked = False
                        If Xrs.Fields("Tcampo7").Value = "S" Then .Vend7.Checked = True Else .Vend7.Checked = False
                        If Xrs.Fields("Tcampo8").Value = "S" Then .Vend8.Checked = True Else .Vend8.Checked = False
                        If Xrs.Fields("Tcampo9").Value = "S" Then .Vend9.Checked = True Else .Vend9.Checked = False
                        If Xrs.Fields("Tcampo10").Value = "S" Then .Vend10.Checked = True Else .Vend10.Checked = False

                    End With
                Case Else
                    If MuoviField = "FI" Then '  in fase di inserimento record non leggere per visualizzazione
                    End If
            End Select
        End If


        ' Each path closes the recordset once: CFGPANEL0F exits after its own Close, and other
        ' tables reach this one.
        Xrs.Close()
        'chiudi gli recordset

    End Sub
    ''' <summary>
    ''' Inserts or updates a row from the FTABELLE form whatever TableToopen is, so the target table
    ''' must have the Ttipo, Tkey, Tdescrizione and Tcampo1 to Tcampo10 columns. Each check box is
    ''' stored as "S" when checked and as a single space otherwise, the pair that SQLLeggi reads
    ''' back and TipiCausaliAbilitate filters on.
    ''' </summary>
    Public Sub SQLScriviTabella(ByRef TableToopen As String, _
                          ByRef KCampo() As String, _
                          ByRef KValore() As String, _
                          ByRef KnrKEy As Integer)
        'gestire record
        Dim SQLChain As String = ""
        Dim Xrs As New ADODB.Recordset
        Dim k As Integer


        SQLChain = "Select " & TableToopen & ".* From " & TableToopen & " Where (" & TableToopen & "." & KCampo(0) & " = " & KValore(0) & " ) "


        If KnrKEy > 0 Then
            For k = 1 To KnrKEy
                If Trim(KCampo(k)) = "" Then
                    Exit For
                End If
                SQLChain = SQLChain & " And (" & TableToopen & "." & KCampo(k) & " = " & KValore(k) & " ) "
            Next k

        End If

        Xrs.Open(SQLChain, DB2, 1, 3)
        If Not Xrs.EOF = True Or Not Xrs.BOF = True Then
            Xrs.MoveFirst()
        End If
        'gestione campi in record
        If Xrs.EOF = True Or Xrs.BOF = True Then
            Xrs.AddNew()
            XsiChain = False

        Else
            XsiChain = True
        End If

        With FTABELLE
            Xrs.Fields("Ttipo").Value = .Vtipo.Text
            Xrs.Fields("Tkey").Value = .Vkey.Text
            Xrs.Fields("Tdescrizione").Value = .Vdescrizione.Text

            If .Vend1.Checked = True Then
                Xrs.Fields("Tcampo1").Value = "S"
            Else
                Xrs.Fields("Tcampo1").Value = " "
            End If
            If .Vend2.Checked = True Then
                Xrs.Fields("Tcampo2").Value = "S"
            Else
                Xrs.Fields("Tcampo2").Value = " "
            End If
            If .Vend3.Checked = True Then
                Xrs.Fields("Tcampo3").Value = "S"
            Else
                Xrs.Fields("Tcampo3").Value = " "
            End If
            If .Vend4.Checked = True Then
                Xrs.Fields("Tcampo4").Value = "S"
            Else
                Xrs.Fields("Tcampo4").Value = " "
            End If
            If .Vend5.Checked = True Then
                Xrs.Fields("Tcampo5").Value = "S"
            Else
                Xrs.Fields("Tcampo5").Value = " "
            End If
            If .Vend6.Checked = True Then
                Xrs.Fields("Tcampo6").Value = "S"
            Else
                Xrs.Fields("Tcampo6").Value = " "
            End If
            If .Vend7.Checked = True Then
                Xrs.Fields("Tcampo7").Value = "S"
            Else
                Xrs.Fields("Tcampo7").Value = " "
            End If
            If .Vend8.Checked = True Then
                Xrs.Fields("Tcampo8").Value = "S"
            Else
                Xrs.Fields("Tcampo8").Value = " "
            End If
            If .Vend9.Checked = True Then
                Xrs.Fields("Tcampo9").Value = "S"
            Else
                Xrs.Fields("Tcampo9").Value = " "
            End If
            If .Vend10.Checked = True Then
                Xrs.Fields("Tcampo10").Value = "S"
            Else
                Xrs.Fields("Tcampo10").Value = " "
            End If

        End With

        Xrs.Update()
        Xrs.Close()


    End Sub
    ''' <summary>
    ''' Formats the date part of a value as a literal for the current TipoConnessione. "SQL" wraps a
    ''' year-month-day string in CONVERT with style 102, and "MYS" gives a quoted string. "MDB" or
    ''' any other value, including an unset one, gives the #yyyy/mm/dd# form. The time of day is
    ''' always written as midnight or dropped.
    ''' </summary>
    Public Function DataConv(ByRef Dataggmmaa As Date) As String
        Dim Anno As String
        Dim Mese As String
        Dim Giorno As String

        Anno = Year(Dataggmmaa)
        ' Prefixing "00" and keeping the last two characters pads to two digits: month 3 gives
        ' "003" and then "03", and month 12 gives "0012" and then "12".
        Mese = Right("00" & Month(Dataggmmaa), 2)
        Giorno = Right("00" & Microsoft.VisualBasic.DateAndTime.Day(Dataggmmaa), 2)

        Select Case TipoConnessione
            Case "SQL"

                DataConv = "CONVERT(DATETIME, '" & Anno & "-" & Mese & "-" & Giorno & " 00:00:00', 102)"

            Case "MYS"
                DataConv = "'" & Anno & "-" & Mese & "-" & Giorno & " 00:00:00'"

            Case "MDB"
                DataConv = "#" & Anno & "/" & Mese & "/" & Giorno & "#"

            Case Else
                DataConv = "#" & Anno & "/" & Mese & "/" & Giorno & "#"

        End Select


    End Function
    ''' <summary>
    ''' Normalises typed date text and returns it. The result is "00.00.00" when nothing could be
    ''' built, or "" after a message when the check fails. Text that does not start with a digit
    ''' returns "00.00.00" at once, unchecked.
    ''' </summary>
    Public Function FormData(ByRef xData As String) As String
        FormData = "00.00.00"
        Pmsg = ""

        If Left(xData, 1) >= "0" And Left(xData, 1) <= "9" Then
            If xData = "0.00.00" Then
                xData = "00.00.00"
            End If
            If Mid(xData, 3, 1) <> "/" And Mid(xData, 3, 1) <> "/" And Mid(xData, 3, 1) <> "." And Mid(xData, 3, 1) <> "." Then
                ' For digits only, eight characters ddmmyyyy become dd/mm/yyyy and six characters
                ' ddmmyy become dd/mm/20yy. Any other length keeps the default.
                If Len(xData) = 8 Then
                    FormData = Mid(xData, 1, 2) & "/" & Mid(xData, 3, 2) & "/" & Mid(xData, 5, 4)
                ElseIf Len(xData) = 6 Then
                    FormData = Mid(xData, 1, 2) & "/" & Mid(xData, 3, 2) & "/20" & Mid(xData, 5, 2)
                End If
            End If
            ' And binds tighter than Or, so text is kept as typed only when positions 3 and 6 are
            ' both slashes or both dots. Mixed separators skip both branches and return "00.00.00"
            ' without a message.
            If Mid(xData, 3, 1) = "/" And Mid(xData, 6, 1) = "/" Or Mid(xData, 3, 1) = "." And Mid(xData, 6, 1) = "." Then
                FormData = xData
            End If

            ' The default is never checked, and "0.00.00" was rewritten above, so it too comes
            ' back as "00.00.00" unchecked.
            If FormData <> "00.00.00" Then
                CTRDATCON(FormData)
            End If

        Else

            Exit Function

        End If

        If Pmsg <> "" Then
            MsgBox(Pmsg, MsgBoxStyle.OkOnly)
            FormData = ""

        End If


    End Function

    ''' <summary>
    ''' Sets Pmsg when IsDate rejects the text, which depends on the current culture's date format.
    ''' The handler turns runtime error 13 into the same kind of message and resumes any other error
    ''' silently, so no error reaches the caller. Exit Sub keeps the normal path out of the handler.
    ''' </summary>
    Public Sub CTRDATCON(ByRef CTRDATA As String)
        'RICEVO UNA DATA NEL FORMATO GGMMAA E CONTROLLO CHE SIA COM

        On Error GoTo L0
        Pmsg = ""
        If Not IsDate(CTRDATA) Then Pmsg = "ATTENZIONE DATA " & Ap & " ERRATA"

        Exit Sub

L0:
        Select Case Err.Number
            Case 13
                Pmsg = "ATTENZIONE DATA  ERRATA"
                Resume Next
            Case Else
        End Select

        Resume Next
    End Sub
    ''' <summary>
    ''' Saves FPARAM1 to FPARAM30 from Kparam(1) to Kparam(30), so Kparam needs at least 31 elements
    ''' and index 0 is ignored. It is the counterpart of SQLScrivi: this one overwrites the
    ''' parameters and leaves an existing row's position, size and state alone, setting them to 0
    ''' only on a new row, while SQLScrivi does the reverse.
    ''' </summary>
    Public Sub SQLAggiornaStringasql(ByRef TableToopen As String, _
                            ByRef KCampo() As String, _
                            ByRef KValore() As String, _
                            ByRef KnrKEy As Integer, _
                            ByRef Kparam() As String, _
                            ByVal User As String, _
                            ByVal TipoApplicazione As String, _
                            ByVal Progressivo As Integer)


        Dim SQLChain As String = ""
        Dim Xrs As New ADODB.Recordset
        Dim k As Integer

        SQLChain = "Select " & TableToopen & ".* From " & TableToopen & " Where (" & TableToopen & "." & KCampo(0) & " = " & KValore(0) & " ) "

        If KnrKEy > 0 Then
            For k = 1 To KnrKEy
                If Trim(KCampo(k)) = "" Then
                    Exit For
                End If
                SQLChain = SQLChain & " And (" & TableToopen & "." & KCampo(k) & " = " & KValore(k) & " ) "
            Next k
        End If

        Xrs.Open(SQLChain, DB2, 1, 3)
        If Not Xrs.EOF = True Or Not Xrs.BOF = True Then
            Xrs.MoveFirst()
        End If
        'gestione campi in record
        If Xrs.EOF = True Or Xrs.BOF = True Then
            Xrs.AddNew()
            XsiChain = False
        Else
            XsiChain = True
        End If

        Xrs.Fields("FUSER").Value = User
        Xrs.Fields("FAPPLICAZ").Value = TipoApplicazione
        Xrs.Fields("FPROGR").Value = Progressivo
        If XsiChain = False Then
            Xrs.Fields("FPOSX").Value = 0
            Xrs.Fields("FPOSY").Value = 0
            Xrs.Fields("FSIZEX").Value = 0
            Xrs.Fields("FSIZEY").Value = 0
            Xrs.Fields("FSTATO").Value = 0
        End If

        Xrs.Fields("FPARAM1").Value = Kparam(1)
        Xrs.Fields("FPARAM2").Value = Kparam(2)
        Xrs.Fields("FPARAM3").Value = Kparam(3)
        Xrs.Fields("FPARAM4").Value = Kparam(4)
        Xrs.Fields("FPARAM5").Value = Kparam(5)
        Xrs.Fields("FPARAM6").Value = Kparam(6)
        Xrs.Fields("FPARAM7").Value = Kparam(7)
        Xrs.Fields("FPARAM8").Value = Kparam(8)
        Xrs.Fields("FPARAM9").Value = Kparam(9)
        Xrs.Fields("FPARAM10").Value = Kparam(10)
        Xrs.Fields("FPARAM11").Value = Kparam(11)
        Xrs.Fields("FPARAM12").Value = Kparam(12)
        Xrs.Fields("FPARAM13").Value = Kparam(13)
        Xrs.Fields("FPARAM14").Value = Kparam(14)
        Xrs.Fields("FPARAM15").Value = Kparam(15)
        Xrs.Fields("FPARAM16").Value = Kparam(16)
        Xrs.Fields("FPARAM17").Value = Kparam(17)
        Xrs.Fields("FPARAM18").Value = Kparam(18)
        Xrs.Fields("FPARAM19").Value = Kparam(19)
        Xrs.Fields("FPARAM20").Value = Kparam(20)
        Xrs.Fields("FPARAM21").Value = Kparam(21)
        Xrs.Fields("FPARAM22").Value = Kparam(22)
        Xrs.Fields("FPARAM23").Value = Kparam(23)
        Xrs.Fields("FPARAM24").Value = Kparam(24)
        Xrs.Fields("FPARAM25").Value = Kparam(25)
        Xrs.Fields("FPARAM26").Value = Kparam(26)
        Xrs.Fields("FPARAM27").Value = Kparam(27)
        Xrs.Fields("FPARAM28").Value = Kparam(28)
        Xrs.Fields("FPARAM29").Value = Kparam(29)
        Xrs.Fields("FPARAM30").Value = Kparam(30)

        Xrs.Update()
        Xrs.Close()

    End Sub

    ''' <summary>
    ''' Returns the next progressive number for a user and application in CFGPANEL0F. The result is
    ''' 1 when no row has FPROGR up to 99999, otherwise the highest such FPROGR plus 1. Gaps are not
    ''' reused, so existing values 1, 2 and 5 give 6.
    ''' </summary>
    Public Function UltimoNumero(ByRef Utente As String, ByVal tipoapplicazione As String) As Double
        Dim Xw As New ADODB.Recordset
        Dim SQLQUERY As String

        Dim KCampo(10) As String
        Dim KValore(10) As String


        KCampo(0) = "FUSER"
        ' The two "?" values become positional placeholders in the query text. The parameters
        ' appended below fill them in Append order, FUSER first, so that order must match.
        KValore(0) = "?"
        KCampo(1) = "FAPPLICAZ"
        KValore(1) = "?"
        KCampo(2) = "FPROGR"
        KValore(2) = CStr(99999)

        Dim Xr As New ADODB.Recordset
        Dim Tablex As String

        Tablex = "CFGPANEL0F"
        SQLQUERY = "Select " & Tablex & ".* From " & Tablex & " Where (" & Tablex & "." & KCampo(0) & " = " & KValore(0) & " ) "

        SQLQUERY = SQLQUERY & " And (" & Tablex & "." & KCampo(1) & " = " & KValore(1) & " ) "
        SQLQUERY = SQLQUERY & " And (" & Tablex & "." & KCampo(2) & " <= " & KValore(2) & " ) "
        SQLQUERY = SQLQUERY & " Order by " & Tablex & ".FPROGR"

        Dim Cmd As New ADODB.Command
        ' Concatenating "" turns Nothing into an empty string, and Math.Max keeps the declared
        ' parameter size at least 1 when the string is empty.
        Dim pUtente As String = Utente & ""
        Dim pApplicaz As String = tipoapplicazione & ""
        Cmd.ActiveConnection = DB2
        Cmd.CommandText = SQLQUERY
        Cmd.Parameters.Append(Cmd.CreateParameter("FUSER", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, pUtente.Length), pUtente))
        Cmd.Parameters.Append(Cmd.CreateParameter("FAPPLICAZ", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, pApplicaz.Length), pApplicaz))

        Xw.Open(Cmd, , 1, 3)
        If Xw.EOF = True Or Xw.BOF = True Then
            UltimoNumero = CDbl("1")
        Else

            ' Rows come sorted by FPROGR, so the last one holds the largest value, and the keyset
            ' cursor from type 1 allows moving to it.
            Xw.MoveLast()
            UltimoNumero = Xw.Fields("FPROGR").Value + 1

        End If

        Xw.Close()

    End Function


    ''' <summary>
    ''' Adds a ListView column using only the first character of allinea: S is left, D and K are
    ''' right, and C is centred. Any other letter keeps the enum's default, Left, and an empty
    ''' string makes Substring throw.
    ''' </summary>
    Public Sub CaricaLVTesta(ByRef stringa As String, _
                                ByRef Lunghezza As Integer, _
                                ByRef Xcontrol As ListView, _
                                ByVal allinea As String)

        'S --> sinistra
        ' D --> destra
        'K --> key (numerico)
        'C --> centratura

        Dim xAllinea As String
        Dim align As HorizontalAlignment
        xAllinea = allinea.Substring(0, 1)
        Select Case xAllinea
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
    ''' Builds a parenthesised, comma-separated list of TABELLE0F keys of type 'TIPO MOVIMENTO'
    ''' enabled for one report. VENDUTOMESE reads Tcampo1, VENDUTOSETTIMANA Tcampo2, VENDUTOORARIO
    ''' Tcampo3, VENDUTOCLASSE Tcampo4 and VENDUTODEPOSITO Tcampo5, the flags SQLScriviTabella
    ''' stores from Vend1 to Vend5. Keys are written unquoted and in Tkey order, so flagged keys 1
    ''' and 4 give "(1,4)".
    ''' </summary>
    Public Function TipiCausaliAbilitate(ByVal Tipo) As String
        Dim rs As New ADODB.Recordset
        Dim xsql As Object
        Dim stringa As String
        xsql = "SELECT TABELLE0F.* FROM TABELLE0F Where Ttipo = 'TIPO MOVIMENTO' Order By Tkey"
        stringa = "("
        rs.Open(xsql, DB2, 1, 3)
        While Not rs.EOF
            Select Case Tipo
                Case "VENDUTOMESE"
                    If rs.Fields("Tcampo1").Value = "S" Then
                        stringa = stringa & rs.Fields("Tkey").Value & ","
                    End If
                Case "VENDUTOSETTIMANA"
                    If rs.Fields("Tcampo2").Value = "S" Then
                        stringa = stringa & rs.Fields("Tkey").Value & ","
                    End If
                Case "VENDUTOORARIO"
                    If rs.Fields("Tcampo3").Value = "S" Then
                        stringa = stringa & rs.Fields("Tkey").Value & ","
                    End If
                Case "VENDUTOCLASSE"
                    If rs.Fields("Tcampo4").Value = "S" Then
                        stringa = stringa & rs.Fields("Tkey").Value & ","
                    End If
                Case "VENDUTODEPOSITO"
                    If rs.Fields("Tcampo5").Value = "S" Then
                        stringa = stringa & rs.Fields("Tkey").Value & ","
                    End If
            End Select
            rs.MoveNext()
        End While
        ' Drops the trailing comma. With no flagged rows, or an unknown report name, the result is
        ' "()".
        If Right(stringa, 1) = "," Then
            stringa = stringa.Substring(0, stringa.Length - 1)
        End If
        stringa = stringa & ")"
        Return stringa
    End Function

    ''' <summary>
    ''' Runs any statement through Recordset.Open on DB2 and returns nothing to the caller.
    ''' </summary>
    Public Sub DbExec(ByRef SqlExec As String)
        Dim rs As New ADODB.Recordset
        rs.Open(SqlExec, DB2, 1, 3)
    End Sub

    ''' <summary>
    ''' Appends a button column. A non-zero width is assigned first, but AutoSizeMode is then set to
    ''' DisplayedCells on every path, and an auto-sized column takes its width from its displayed
    ''' cells.
    ''' </summary>
    Public Sub AddButtonColumn(ByVal DataGridView As DataGridView, _
                      ByVal HeaderName As String, _
                      ByVal HeaderText As String, _
                      ByVal SoloLettura As Boolean, _
                      ByVal width As Integer, _
                      ByVal Allineamento As String)
        Dim col As New DataGridViewButtonColumn
        With col
            If width = 0 Then
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            Else
                .Width = width  'testata
            End If
            .HeaderText = HeaderText  'testata
            .Name = HeaderName  'testata

            .UseColumnTextForButtonValue = True
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = FlatStyle.Standard

            .CellTemplate = New DataGridViewButtonCell() ' Questo mi permette di formattare e fare 
            ' quello che voglio con le mie righe
        End With
        DataGridView.Columns.Add(col)


    End Sub

    ''' <summary>
    ''' Appends a check box column. It also centres the header alignment of the whole grid, while
    ''' AddTextBoxColumn sets it to left, so the last of these calls decides the alignment of every
    ''' header.
    ''' </summary>
    Public Sub AddCheckBoxColumn(ByVal DataGridView As DataGridView, _
                          ByVal HeaderName As String, _
                          ByVal HeaderText As String, _
                          ByVal SoloLettura As Boolean, _
                          ByVal width As Integer, _
                          ByVal Allineamento As String)

        Dim col As New DataGridViewCheckBoxColumn


        With col

            If width = 0 Then
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            Else
                .Width = width  'testata
            End If
            DataGridView.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .HeaderText = HeaderText  'testata
            .Name = HeaderName  'testata

            .FlatStyle = FlatStyle.Standard

            .CellTemplate = New DataGridViewCheckBoxCell()

        End With
        DataGridView.Columns.Add(col)

    End Sub

    ''' <summary>
    ''' Appends a text column, read-only when SoloLettura is True. Allineamento picks the layout: S,
    ''' D and C only align, and Y adds the short date format "d". K, K1, K2 and K3 add the N0 to N3
    ''' number formats, so 1234.56 under K1 shows as 1,234.6 in an en-US culture. Unknown codes keep
    ''' the grid defaults, and the formats apply only to numeric or date cell values.
    ''' </summary>
    Public Sub AddTextBoxColumn(ByVal DataGridView As DataGridView, _
                            ByVal HeaderName As String, _
                            ByVal HeaderText As String, _
                            ByVal SoloLettura As Boolean, _
                            ByVal width As Integer, _
                            ByVal Allineamento As String)

        Dim col As New DataGridViewTextBoxColumn

        With col
            .HeaderText = HeaderText    'solo testata
            DataGridView.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Name = HeaderName  'solo testata per identificare la mia colonna relativamente all'HeaderText
            If width = 0 Then
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            Else
                .Width = width
            End If
            .CellTemplate = New DataGridViewTextBoxCell() ' Questo mi permette di formattare e fare 
            ' quello che voglio con le mie riche

            .ReadOnly = SoloLettura

            Select Case Allineamento
                Case "S"
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Case "D"
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case "C"
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case "Y"
                    .DefaultCellStyle.Format = "d"
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case "K"
                    .DefaultCellStyle.Format = "N0"
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case "K1"
                    .DefaultCellStyle.Format = "N1"
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case "K2"
                    .DefaultCellStyle.Format = "N2"
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case "K3"
                    .DefaultCellStyle.Format = "N3"
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select


        End With
        DataGridView.Columns.Add(col)

    End Sub

    ''' <summary>
    ''' Appends a combo box column sized to its displayed cells, with no items or data source
    ''' assigned here.
    ''' </summary>
    Public Sub AddComboBoxColumn(ByVal DataGridView As DataGridView, _
                          ByVal HeaderName As String, _
                          ByVal HeaderText As String, _
                          ByVal SoloLettura As Boolean, _
                          ByVal width As Integer, _
                          ByVal Allineamento As String)

        Dim col As New DataGridViewComboBoxColumn
        With col
            .HeaderText = HeaderText  'testata
            .Name = HeaderName  'testata
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .CellTemplate = New DataGridViewComboBoxCell() ' Questo mi permette di formattare e fare 
        End With
        DataGridView.Columns.Add(col)

    End Sub

    ''' <summary>
    ''' Appends an image column sized to its displayed cells.
    ''' </summary>
    Public Sub AddImageColumn(ByVal DataGridView As DataGridView, _
                          ByVal HeaderName As String, _
                          ByVal HeaderText As String, _
                          ByVal SoloLettura As Boolean, _
                          ByVal width As Integer, _
                          ByVal Allineamento As String)

        Dim col As New DataGridViewImageColumn
        With col
            .HeaderText = HeaderText  'testata
            .Name = HeaderName  'testata
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .CellTemplate = New DataGridViewImageCell() ' Questo mi permette di formattare e fare 
        End With
        DataGridView.Columns.Add(col)

    End Sub

    ''' <summary>
    ''' Appends a link column sized to its displayed cells.
    ''' </summary>
    Public Sub AddViewLinkColumn(ByVal DataGridView As DataGridView, _
                          ByVal HeaderName As String, _
                          ByVal HeaderText As String, _
                          ByVal SoloLettura As Boolean, _
                          ByVal width As Integer, _
                          ByVal Allineamento As String)

        Dim col As New DataGridViewLinkColumn
        With col
            .HeaderText = HeaderText  'testata
            .Name = HeaderName  'testata
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .CellTemplate = New DataGridViewLinkCell() ' Questo mi permette di formattare e fare 
        End With
        DataGridView.Columns.Add(col)

    End Sub
End Module
