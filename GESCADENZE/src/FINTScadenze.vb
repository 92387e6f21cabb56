' Searches corrective and preventive action records in table AZCORR00F and lists them in a
' ListView. On load it sets button icons from ServerDir and fills the printer combo. The search
' button runs DBCerca, which builds the SQL text in StringaSQL from the filter checkboxes and date
' boxes, rebuilds the columns, and reads the recordset T1 over connection DB1. The date boxes are
' reformatted by FormData when focus leaves them, so DBCerca tests the reformatted text.
Imports ADODB

Public Class FINTScadenze

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bcerca.Image = Image.FromFile(ServerDir & "ICO\ricerca.png")
        BFINE.Image = Image.FromFile(ServerDir & "ICO\esci.ico")
        BAnteprima.Image = Image.FromFile(ServerDir & "ICO\anteprima.ico")
        BStampa.Image = Image.FromFile(ServerDir & "ICO\stampa.png")
        ' Carica Stampanti
        '
        Dim printer As String
        For Each printer In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            ComboPrt.Items.Add(printer)
        Next printer
        ' Preselects the first installed printer; with no printers the combo stays empty.
        If ComboPrt.Items.Count > 0 Then
            ComboPrt.Text = ComboPrt.Items(0)
        End If

    End Sub



    ' Seleziona Dati
    Public Sub DBCerca()
        Dim elenca As ListViewItem
        Dim kp As Integer
        ' The default query keeps only rows whose FNAZIONE is nonzero.
        StringaSQL = "Select FNAZIONE,FDATAAZIONE,FDESNC,FORIGINEDA,FORNUMERO,FORDATA,FCORRETTIVA,FPREVENTIVA,FDATACHIUSURA From AZCORR00F Where FNAZIONE <> 0"
        If Vcorrettiva.Checked = True Then
            StringaSQL = "Select FNAZIONE,FDATAAZIONE,FDESNC,FORIGINEDA,FORNUMERO,FORDATA,FCORRETTIVA,FPREVENTIVA,FDATACHIUSURA From AZCORR00F Where FCORRETTIVA <> 0 "
        End If
        ' Each type filter replaces the whole query, dropping the FNAZIONE filter, so with both
        ' boxes checked the preventive query wins.
        If VPREVENTIVA.Checked = True Then
            StringaSQL = "Select FNAZIONE,FDATAAZIONE,FDESNC,FORIGINEDA,FORNUMERO,FORDATA,FCORRETTIVA,FPREVENTIVA,FDATACHIUSURA From AZCORR00F Where FPREVENTIVA <> 0 "
        End If
        ' An open action is one whose closing date is 12/30/1899, the zero value of an OLE
        ' Automation date.
        If Raperte.Checked = True Then
            StringaSQL = StringaSQL & " And FDATACHIUSURA = #12/30/1899# "
        End If
        If Rchiuse.Checked = True Then
            StringaSQL = StringaSQL & " And FDATACHIUSURA <> #12/30/1899# "
        End If
        ' The range is applied only when both boxes hold valid dates, and both ends are inclusive;
        ' a single filled box adds no date filter.
        If VDATAAZIONE.Text <> "" And VDATAAZIONE2.Text <> "" And IsDate(VDATAAZIONE.Text) And IsDate(VDATAAZIONE2.Text) Then
            StringaSQL = StringaSQL & " And FDATAAZIONE >= " & DataConv(CDate(VDATAAZIONE.Text)) & " And FDATAAZIONE <= " & DataConv(CDate(VDATAAZIONE2.Text)) & " "
        End If

        StringaSQL = StringaSQL & " Order By FNAZIONE"
        ' Caricamento View
        With Me
            .ListView1.Columns.Clear()
            .ListView1.Items.Clear()
            ' Set up the ColumnHearders.
            CaricaLVTesta("Tipo", 70, .ListView1, "S")
            CaricaLVTesta("Az. Corr.", 60, ListView1, "D")
            CaricaLVTesta("Data Azione", 100, ListView1, "C")
            CaricaLVTesta("Descrizione", 300, ListView1, "S")
            CaricaLVTesta("Origine Da", 100, ListView1, "S")
            CaricaLVTesta("Nr Origine", 100, ListView1, "D")
            CaricaLVTesta("Data Origine", 100, ListView1, "C")
            CaricaLVTesta("Data Chiusura", 100, ListView1, "C")

            ' Style-related properties:
            .ListView1.BorderStyle = BorderStyle.FixedSingle
            .ListView1.View = View.Details
            .ListView1.FullRowSelect = True
            .ListView1.GridLines = True
            '
            T1.Open(StringaSQL, DB1, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            ' On an empty recordset EOF and BOF are both true, so MoveFirst is skipped and the
            ' loop body never runs.
            If Not T1.EOF Or Not T1.BOF Then
                T1.MoveFirst()

            End If
            Do While Not T1.EOF()
                kp = kp + 1
                ' kp reaches 1001 on the 1001st row, so at most 1000 rows are listed.
                If kp > 1000 Then Exit Do
                ' Every row gets its own item: a row flagged both ways shows as corrective, one
                ' flagged neither way with no type.
                If T1.Fields("FCORRETTIVA").Value = True Then
                    elenca = .ListView1.Items.Add("Correttiva")

                ElseIf T1.Fields("FPREVENTIVA").Value = True Then
                    elenca = .ListView1.Items.Add("Preventiva")

                Else
                    elenca = .ListView1.Items.Add("")
                End If
                ' These subitems follow the SELECT order, fields 0 to 5, under the columns from
                ' Az. Corr. to Data Origine; the two flag fields appear only through the type
                ' text.
                elenca.SubItems.Add(CStr(T1.Fields(0).Value))
                elenca.SubItems.Add(CStr(T1.Fields(1).Value))
                elenca.SubItems.Add(CStr(T1.Fields(2).Value))
                elenca.SubItems.Add(CStr(T1.Fields(3).Value))
                elenca.SubItems.Add(CStr(T1.Fields(4).Value))
                elenca.SubItems.Add(CStr(T1.Fields(5).Value))
                elenca.SubItems.Add(T1.Fields("FDATACHIUSURA").Value)


                T1.MoveNext()
            Loop
            '
            .Show()
            ' Closing T1 lets the next search open it again.
            T1.Close()
            ' Rows are recoloured after loading, using the two given colours.
            ColoraListView(.ListView1, Color.FloralWhite, Color.AntiqueWhite)
        End With

    End Sub
    Private Sub Bcerca_Click(sender As System.Object, e As System.EventArgs) Handles Bcerca.Click
        DBCerca()
    End Sub

    Private Sub BFINE_Click(sender As Object, e As EventArgs) Handles BFINE.Click
        Close()
    End Sub

    ''' <summary>
    ''' Reformatting on leave puts the text through FormData before DBCerca runs IsDate on it.
    ''' </summary>
    Private Sub VDATAAZIONE_Leave(sender As Object, e As EventArgs) Handles VDATAAZIONE.Leave
        VDATAAZIONE.Text = FormData(VDATAAZIONE.Text)
    End Sub

    Private Sub VDATAAZIONE2_Leave(sender As Object, e As EventArgs) Handles VDATAAZIONE2.Leave
        VDATAAZIONE2.Text = FormData(VDATAAZIONE2.Text)
    End Sub
End Class
