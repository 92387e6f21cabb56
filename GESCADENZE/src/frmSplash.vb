''' <summary>
''' Login splash form that checks the user's credentials, loads that user's permission flags and
''' opens the main data connection for the chosen company, then fades out and shows the main menu.
''' Pressing Enter in any input field, or clicking Command1, runs LeggiConfigurazione. That routine
''' reads the company row and the ABILITA0F permission string from the local Access database and
''' builds DB1's connection string from the company's database type. It then checks the password
''' through SQLLeggi on TABELLE0F. Success enables Timer1, whose ticks lower the opacity until
''' Chiudimi shows FMENU and the form closes. State is shared through module-level globals such as
''' StringaConnect, TipoConnessione, Abilitazione and the Init values.
''' </summary>
Friend Class frmSplash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reached only from Timer1_Tick once the fade ends, so the menu appears just before this form
    ''' closes.
    ''' </summary>
    Sub Chiudimi()
        FMENU.Show()
    End Sub

    Sub LeggiConfigurazione()
        Dim StringaSQL As String = "", LinguaParam As String = ""
        Dim MioErr As Integer, DbName As String = ""
        Dim Modul As String = "", LocalDatabase As String = "", AbilSQL As String = ""
        Dim DirStampe As String = "", CodiceDitta As String = ""
        Dim TipoDB As String = "", PdsnDB As String = "", Utente As String = "", PassW As String = ""
        Dim Server As String = "", Provider As String = "", Porta As String = "", MDashboardDB As String = ""

        ' A running timer means an earlier call already succeeded and the fade is under way, so
        ' repeated Enter presses return here instead of reopening connections.
        If Timer1.Enabled Then Exit Sub
        InitUser = Vutente.Text : InitPassw = Vpassw.Text

        LocalDatabase = ServerDir & "EvtaVan.MDB"
        StringaConnect = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" & LocalDatabase & ";;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        ' Anything left open by an earlier failed attempt is closed first, because setting
        ' ConnectionString on an open ADO connection fails.
        If T1.State <> 0 Then T1.Close()
        If DB1.State <> 0 Then DB1.Close()
        If DB2.State <> 0 Then DB2.Close()
        DB2.ConnectionString = StringaConnect : DB2.ConnectionTimeout = 40 : DB2.Open()

        ' The company code is the first two characters of the combo text; "01 Rossi" gives "01",
        ' and Val turns that into 1 for the numeric WHERE clause.
        Vsocieta.Text = Strings.Left(VsocietaCombo.Text, 2)
        StringaSQL = "Select DITTE0F.* From DITTE0F Where (CODICEDITTA = " & Val(Vsocieta.Text) & " ) Order by CODICEDITTA"
        T1.Open(StringaSQL, DB2, 1, 3)
        ' When no company matches, EOF and BOF are both true, the field reads below are skipped
        ' and every connection parameter stays an empty string.
        If Not T1.EOF Or Not T1.BOF Then
            T1.MoveFirst()
        End If
        If T1.EOF Or T1.BOF Then
        Else
            CodiceDitta = T1.Fields("CODICEDITTA").Value
            InitDescrDitta = T1.Fields("DESCRDITTA").Value

            TipoDB = T1.Fields("TIPODATABASE").Value
            PdsnDB = T1.Fields("PATHFILEMDB").Value
            Utente = T1.Fields("USERSQL").Value
            PassW = T1.Fields("PASSWORDSQL").Value
            Server = T1.Fields("SERVERSQL").Value
            Provider = T1.Fields("PROVIDER").Value
            Porta = T1.Fields("PORTA").Value
            MDashboardDB = T1.Fields("DATABASE").Value
            DirStampe = T1.Fields("DIRSTAMPE").Value
        End If
        T1.Close()

        Modul = "ABILITA0F"

        ' Single quotes in the user name are doubled so that a name like O'Neil still forms a
        ' valid SQL literal.
        StringaSQL = "Select " & Modul & ".* From " & Modul & " Where (" & Modul & ".UTENTE = '" & Replace(Vutente.Text, "'", "''") & "' ) "
        T1.Open(StringaSQL, DB2, 1, 3)
        If Not T1.EOF Or Not T1.BOF Then
            T1.MoveFirst()
        End If

        ' If there is no row for this user, AbilSQL stays empty.
        If Not T1.EOF And Not T1.BOF Then : AbilSQL = T1.Fields("ABILITAZIONI").Value
        End If
        ' Character n of the permission string sets Abilitazione(n-1), which is true only for "1".
        ' For example, "101" sets flags 0 and 2 true and flag 1 false. Positions past the string's
        ' end read as "" and leave their flags false. Only the first 163 positions are read.
        For MioErr = 1 To 163
            If Mid(AbilSQL, MioErr, 1) = "1" Then : Abilitazione(MioErr - 1) = True
            Else : Abilitazione(MioErr - 1) = False
            End If
        Next MioErr

        T1.Close() : DB2.Close()

        DbName = MDashboardDB : Module1.DirStampe = DirStampe

        ' TipoDB must match one of these exact texts. Any other value, including an empty one when
        ' no company was found, leaves DB1 unopened and TipoConnessione unchanged.
        Select Case TipoDB
            Case "MySql"
                ' MySql and PostgreSQL both use the ODBC bridge with the driver named in the
                ' PROVIDER column, and both set TipoConnessione to "MYS".
                StringaConnect = "Provider=MSDASQL.1;Extended Properties='DRIVER={" & Provider & "};;Server=" & Server & ";Port=" & Porta & ";Option=16387;Database=" & DbName & ";Uid=" & Utente & ";Pwd=" & PassW & "'"
                DB1.ConnectionString = StringaConnect : DB1.ConnectionTimeout = 40 : DB1.Open()
                TipoConnessione = "MYS"
            Case "PostgreSQL"
                StringaConnect = "Provider=MSDASQL.1;Extended Properties='DRIVER={" & Provider & "};;Server=" & Server & ";Port=" & Porta & ";Option=16387;Database=" & DbName & ";Uid=" & Utente & ";Pwd=" & PassW & "'"
                DB1.ConnectionString = StringaConnect : DB1.ConnectionTimeout = 40 : DB1.Open()
                TipoConnessione = "MYS"
            Case "ACCESS"
                ' PATHFILEMDB must end with a path separator, because "Dati.mdb" is appended to it
                ' directly.
                StringaConnect = "Provider=" & Provider & ";Data Source=" & PdsnDB & "Dati.mdb;;Jet OLEDB:Database Password=" & PassW & ";Persist Security Info=False"
                DB1.ConnectionString = StringaConnect : DB1.ConnectionTimeout = 40 : DB1.Open()
                TipoConnessione = "MDB"
            Case "SQL SERVER"
                ' A non-blank PATHFILEMDB adds AttachDBFilename so the server attaches that file;
                ' otherwise only the catalog name is sent.
                If Trim(PdsnDB) <> "" Then
                    StringaConnect = "Provider=" & Provider & ";Password=" & PassW & ";User ID=" & Utente & ";Initial Catalog=" & DbName & ";Data Source=" & Server & ";AttachDBFilename=" & PdsnDB
                Else : StringaConnect = "Provider=" & Provider & ";Password=" & PassW & ";User ID=" & Utente & ";Initial Catalog=" & DbName & ";Data Source=" & Server
                End If
                DB1.ConnectionString = StringaConnect : DB1.ConnectionTimeout = 40 : DB1.Open()
                TipoConnessione = "SQL"
            Case "AS400"
                ' AS400 and ORACLE leave out Initial Catalog, and like SQL SERVER they set
                ' TipoConnessione to "SQL".
                StringaConnect = "Provider=" & Provider & ";Password=" & PassW & ";User ID=" & Utente & ";Data Source=" & Server
                DB1.ConnectionString = StringaConnect : DB1.ConnectionTimeout = 40 : DB1.Open()
                TipoConnessione = "SQL"
            Case "ORACLE"
                StringaConnect = "Provider=" & Provider & ";Password=" & PassW & ";User ID=" & Utente & ";Data Source=" & Server
                DB1.ConnectionString = StringaConnect : DB1.ConnectionTimeout = 40 : DB1.Open()
                TipoConnessione = "SQL"
        End Select
        ' Looks up the TABELLE0F row with Ttipo 'ABILITAZIONI' and the upper-cased user name as
        ' Tkey. Field(3) then holds the stored password and Field(12) selects how the two are
        ' compared.
        Kvalore(0) = "'ABILITAZIONI'" : Kcampo(0) = "Ttipo"
        Kvalore(1) = "'" + Replace(UCase(InitUser), "'", "''") + "'" : Kcampo(1) = "Tkey"
        Call SQLLeggi(Me, "TABELLE0F", Kcampo, Kvalore, 1, "FI", 12) : LinguaParam = Field(3)
        ' For ADMIN users the password comparison ignores case; for everyone else it must match
        ' exactly.
        If UCase(Field(12)) = "ADMIN" Then
            ' On a mismatch DB1 is closed and control jumps to the end, skipping the timer, so the
            ' form stays open for another attempt.
            If (UCase(Vpassw.Text) <> UCase(LinguaParam)) Then : MsgBox("ATTENZIONE PASSWORD ERRATA") : DB1.Close() : GoTo ErrLeggi
            End If
        Else
            If (Vpassw.Text <> LinguaParam) Then : MsgBox("ATTENZIONE PASSWORD ERRATA") : DB1.Close() : GoTo ErrLeggi
            End If
        End If
        ' A second lookup of the same user, under Ttipo 'UTENTI', copies Field(5) into
        ' AbilitaVerifica.
        Kcampo(0) = "Ttipo" : Kvalore(0) = "'UTENTI'"
        Kcampo(1) = "Tkey" : Kvalore(1) = "'" + Replace(UCase(InitUser), "'", "''") + "'"
        Call SQLLeggi(Me, "TABELLE0F", Kcampo, Kvalore, 1, "FI", 6) : AbilitaVerifica = Field(5)
        InitSoc = Vsocieta.Text
        ' Enabling the timer is the only success path: it starts the fade and makes later calls
        ' return at the top.
        Timer1.Enabled = True
ErrLeggi:
    End Sub

    ''' <summary>
    ''' Stores the typed key in SNUMBER0F under SKEY 'A' in the local database, adding the row if it
    ''' is missing.
    ''' </summary>
    Private Sub cmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSet.Click
        Dim LocalDatabase As String, appok As Boolean

        LocalDatabase = ServerDir & "EvtaVan.MDB"
        StringaConnect = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" & LocalDatabase & ";;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        DB2.ConnectionString = StringaConnect : DB2.ConnectionTimeout = 40 : DB2.Open()

        StringaSQL = "Select SNUMBER0F.* From SNUMBER0F WHERE SKEY = 'A'"
        TD1.Open(StringaSQL, DB2, 1, 3)
        ' An empty recordset means the 'A' row does not exist yet, so it is created instead of
        ' updated.
        If TD1.EOF Or TD1.BOF Then
            TD1.AddNew()
            TD1.Fields("SKEY").Value = "A"
            TD1.Fields("SNUMBER").Value = txtLiberationKey.Text
            TD1.Update()
        Else
            TD1.Fields("SNUMBER").Value = txtLiberationKey.Text
            TD1.Update()
        End If

        ' The local connection is closed here so that LeggiConfigurazione can reopen it with its
        ' own settings.
        TD1.Close() : DB2.Close()

        If appok = True Then
            MsgBox("LA REGISTRAZIONE DI GESTIONALE E' TERMINATA !", MsgBoxStyle.Information, "REGISTRAZIONE GESTIONALE")
            Picture1.Visible = True

        Else
            Picture1.Visible = False
            MsgBox("LA CHIAVE DI REGISTRAZIONE NON E' CORRETTA !! ", MsgBoxStyle.Exclamation, "REGISTRAZIONE GESTIONALE")

        End If

    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Call LeggiConfigurazione()
    End Sub

    ''' <summary>
    ''' End terminates the whole application at once, not just this form.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        End
    End Sub

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        End
    End Sub

    Private Sub frmSplash_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(120, 152, 201))
        ' Starting from 0.99, Timer1 takes ten ticks of 0.1 to bring the opacity down to 0.
        Me.Opacity = 0.99
        AprifrmSplash()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' When the opacity reaches 0 or below, the form is hidden and the timer stopped before
        ' Chiudimi runs, so the menu is shown only once.
        Me.Opacity = Me.Opacity - 0.1
        If Me.Opacity <= 0 Then Me.Visible = False : Timer1.Enabled = False : Chiudimi() : Me.Close()
    End Sub

    Private Sub Vpassw_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vpassw.Enter
        ' As an OLE color, &H80FFFF stores blue 80 and green and red FF, which gives a pale yellow
        ' background while the field has focus.
        Vpassw.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)

    End Sub

    Private Sub Vpassw_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Vpassw.KeyDown
        Dim KeyCode As Integer = eventArgs.KeyCode
        Dim Shift As Integer = eventArgs.KeyData \ &H10000
        ' Pressing Enter in the password field submits the login just as the confirm button does.
        If KeyCode = System.Windows.Forms.Keys.Return Then Call LeggiConfigurazione()
    End Sub

    Private Sub Vpassw_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vpassw.Leave

    End Sub

    Private Sub VsocietaCombo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VsocietaCombo.Enter
        ' Entering the combo calls CursoreHBox, and leaving it calls CursoreN in
        ' VsocietaCombo_Leave.
        Call CursoreHBox(VsocietaCombo)

    End Sub

    Private Sub VsocietaCombo_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles VsocietaCombo.KeyDown
        Dim KeyCode As Integer = eventArgs.KeyCode
        Dim Shift As Integer = eventArgs.KeyData \ &H10000
        ' Enter in the company combo also runs the login, so the user can submit from any of the
        ' three fields.
        If KeyCode = System.Windows.Forms.Keys.Return Then Call LeggiConfigurazione()
    End Sub

    Private Sub VsocietaCombo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VsocietaCombo.Leave
        Call CursoreN()

    End Sub

    Private Sub Vutente_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vutente.Enter
        ' Vutente uses CursoreH on entry and CursoreN on leave, like the combo.
        Call CursoreH(Vutente)

    End Sub

    Private Sub Vutente_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Vutente.KeyDown
        Dim KeyCode As Integer = eventArgs.KeyCode
        Dim Shift As Integer = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Return Then Call LeggiConfigurazione()
    End Sub

    Private Sub Vutente_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vutente.Leave
        Call CursoreN()
    End Sub

    Private Sub Command4_Click_1(sender As System.Object, e As System.EventArgs) Handles Command4.Click
        ' Only makes Picture3 visible; nothing on this form hides it again.
        Picture3.Visible = True
    End Sub
End Class
