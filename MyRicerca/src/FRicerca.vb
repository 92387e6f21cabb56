' Shows a search dialog that runs a caller-supplied SQL query on an ADODB connection and lists the
' rows in a detail-view ListView, then hands the chosen row back to the caller. The caller sets
' the connection, the query, the parameter string and up to three target controls through the V
' properties before the form loads. On Load the parameter string is split into labels, alignments
' and widths, and DBCerca builds the columns and fills the rows. The F1 toolbar button reruns the
' search and Esc closes the form. A double-click or Enter on a row calls CercaSUB, which raises
' CambiaProperty with the targets and the row's texts and then closes the form.
Imports System.Windows.Forms

Imports System.Drawing
Imports ADODB
Imports System.Data.SqlTypes

Public Class FRicerca : Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Raised only from CercaSUB, once per pick, just before the form closes; the handler gets the
    ''' three target controls and the picked texts in PassaParametri.
    ''' </summary>
    Event CambiaProperty(ByVal sender As Object, ByVal e As PassaParametri)

    ''' <summary>
    ''' Controls to fill from the chosen row: XnomeCampo takes the first column, while XnomeCampo2
    ''' and XnomeCampo3 take the second and third only when they are a TextBox or Label.
    ''' </summary>
    Public XnomeCampo As Control
    Public XnomeCampo2 As Control
    Public XnomeCampo3 As Control
    ''' <summary>
    ''' Query run by DBCerca; the order of its fields decides which column each value lands in.
    ''' </summary>
    Public XStringaSql As String
    ''' <summary>
    ''' Comma-separated list of at least 21 entries: seven label/alignment pairs, then seven widths
    ''' read with Val. A comma inside a label shifts every later entry.
    ''' </summary>
    Public XParametri As String
    Protected Overridable Sub OnCambiaProperty(ByVal e As PassaParametri)


    End Sub
    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Buttons are matched by position: index 1 takes the same path as the F1 key code and
        ' index 0 the same path as Esc.
        Select Case Me.ToolBar1.Buttons.IndexOf(e.Button)
            Case 1
                Me.TastiComando(112)
            Case 0
                Me.TastiComando(27)
        End Select
    End Sub
    ''' <summary>
    ''' Key codes other than 112 and 27 are ignored.
    ''' </summary>
    Public Sub TastiComando(ByRef KeyCode As Integer)

        Select Case KeyCode

            Case 112 ' F1 = Ricerca
                Ricerca()
            Case 27 'esc
                Me.Close()
        End Select
    End Sub
    Public Sub Ricerca()
        Dim A As String = ""
        ' Runs the dialog's own query again with the labels, alignments and widths it was opened with.
        Dim fields As String() = XParametri.Split(","c)
        ' Val turns blank or non-numeric width entries into 0.
        Me.DBCerca(Me, fields(0), fields(1), fields(2), fields(3), fields(4), fields(5), fields(6), fields(7), fields(8), fields(9), fields(10), fields(11), fields(12), fields(13), Val(fields(14)), Val(fields(15)), Val(fields(16)), Val(fields(17)), Val(fields(18)), Val(fields(19)), Val(fields(20)), XStringaSql)

    End Sub

    Public Sub DBCerca(ByVal Xform As Windows.Forms.Form, ByRef L1 As String, ByRef A1 As String, _
                ByRef L2 As String, ByRef A2 As String, _
                ByRef L3 As String, ByRef A3 As String, _
                ByRef L4 As String, ByRef A4 As String, _
                ByRef L5 As String, ByRef A5 As String, _
                ByRef L6 As String, ByRef A6 As String, _
                ByRef L7 As String, ByRef A7 As String, _
                ByRef C1 As Integer, ByRef C2 As Integer, ByRef C3 As Integer, _
                ByRef C4 As Integer, ByRef C5 As Integer, ByRef C6 As Integer, _
                ByRef C7 As Integer, ByRef StringaSql As String)

        With Me
            Dim I As Integer
            Dim M As Integer
            Dim RigaLV As ListViewItem

            ' Clearing both columns and items lets the list be rebuilt in place when the search is
            ' run again.
            .ListView1.Columns.Clear()
            .ListView1.Items.Clear()
            ' A column is added only for a non-blank label, so with only labels 1 and 3 filled the
            ' list has two columns.
            If Trim$(L1) <> "" Then Call CaricaLVTestaRIC(ListView1, L1, C1, A1)
            If Trim$(L2) <> "" Then Call CaricaLVTestaRIC(ListView1, L2, C2, A2)
            If Trim$(L3) <> "" Then Call CaricaLVTestaRIC(ListView1, L3, C3, A3)
            If Trim$(L4) <> "" Then Call CaricaLVTestaRIC(ListView1, L4, C4, A4)
            If Trim$(L5) <> "" Then Call CaricaLVTestaRIC(ListView1, L5, C5, A5)
            If Trim$(L6) <> "" Then Call CaricaLVTestaRIC(ListView1, L6, C6, A6)
            If Trim$(L7) <> "" Then Call CaricaLVTestaRIC(ListView1, L7, C7, A7)
            .ListView1.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            .ListView1.View = System.Windows.Forms.View.Details
            .ListView1.FullRowSelect = True
            .ListView1.GridLines = True


            ' TDR is opened on the connection DBR with a keyset cursor and closed at the end, so
            ' each call opens it afresh.
            TDR.Open(StringaSql, DBR, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            ' On an empty result both EOF and BOF are true, so MoveFirst is skipped and the loop
            ' adds no rows.
            If TDR.EOF = False Or TDR.BOF = False Then TDR.MoveFirst()
            While TDR.EOF = False
                I = I + 1
                ' Field 0 is always read and becomes the item text; DBNull shows as an empty
                ' string.
                If Not IsDBNull(TDR.Fields(0).Value) Then
                    RigaLV = .ListView1.Items.Add(TDR.Fields(0).Value)
                Else
                    RigaLV = .ListView1.Items.Add("")
                End If
                ' Field k is read only when label k+1 is non-blank, so the field index follows the
                ' label's position, not the column count. The query must return at least as many
                ' fields as the highest filled label.
                If Trim$(L2) <> "" Then
                    If Not IsDBNull(TDR.Fields(1).Value) Then
                        RigaLV.SubItems.Add(TDR.Fields(1).Value)
                    Else
                        RigaLV.SubItems.Add("")
                    End If
                End If
                If Trim$(L3) <> "" Then
                    If Not IsDBNull(TDR.Fields(2).Value) Then
                        RigaLV.SubItems.Add(TDR.Fields(2).Value)
                    Else
                        RigaLV.SubItems.Add("")
                    End If
                End If
                If Trim$(L4) <> "" Then
                    If Not IsDBNull(TDR.Fields(3).Value) Then
                        RigaLV.SubItems.Add(TDR.Fields(3).Value)
                    Else
                        RigaLV.SubItems.Add("")
                    End If
                End If
                If Trim$(L5) <> "" Then
                    If Not IsDBNull(TDR.Fields(4).Value) Then
                        RigaLV.SubItems.Add(TDR.Fields(4).Value)
                    Else
                        RigaLV.SubItems.Add("")
                    End If
                End If
                If Trim$(L6) <> "" Then
                    If Not IsDBNull(TDR.Fields(5).Value) Then
                        RigaLV.SubItems.Add(TDR.Fields(5).Value)
                    Else
                        RigaLV.SubItems.Add("")
                    End If
                End If
                If Trim$(L7) <> "" Then
                    If Not IsDBNull(TDR.Fields(6).Value) Then
                        RigaLV.SubItems.Add(TDR.Fields(6).Value)
                    Else
                        RigaLV.SubItems.Add("")
                    End If
                End If
                M = I
                TDR.MoveNext()
            End While
            .Show()
            TDR.Close()
            ' ColoraListView runs only after every row has been added.
            Call ColoraListView(.ListView1, Color.FloralWhite, Color.AntiqueWhite)
        End With
    End Sub
    Public Sub CercaSUB()
        Dim idx As String = ""
        Dim Rigalv As ListViewItem
        Dim b As String = ""
        Dim C As String = ""
        ' With no row selected nothing happens and the dialog stays open.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Rigalv = ListView1.SelectedItems(0)
        idx = ListView1.SelectedItems(0).Text
        ' SubItems 1 and 2 are read only for TextBox or Label targets, so such a target needs the
        ' row to have that many columns. Other targets receive empty strings.
        If TypeOf (XnomeCampo2) Is TextBox Or TypeOf (XnomeCampo2) Is Label Then
            b = Rigalv.SubItems(1).Text
        End If
        If TypeOf (XnomeCampo3) Is TextBox Or TypeOf (XnomeCampo3) Is Label Then
            C = Rigalv.SubItems(2).Text
        End If
        Dim E As New PassaParametri(Me.XnomeCampo, Me.XnomeCampo2, Me.XnomeCampo3, idx, b, C)
        ' The event is raised before Close, so handlers run while the form is still open.
        RaiseEvent CambiaProperty(Me, E)
        Me.Close()

    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Call CercaSUB()
    End Sub

    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListView1.ColumnClick

        ' The order flips on every header click, whatever the column. From None, the first click
        ' gives Ascending, and a click on another column after that gives Descending.
        If (Me.ListView1.Sorting = SortOrder.Ascending) Then
            Me.ListView1.Sorting = SortOrder.Descending
        Else
            Me.ListView1.Sorting = SortOrder.Ascending
        End If
        ' Assigning a new comparer makes the ListView re-sort with it at once.
        Me.ListView1.ListViewItemSorter = New ListViewItemComparer(e.Column, Me.ListView1.Sorting)
    End Sub

    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        Select Case e.KeyCode
            ' 13 is the Enter key, which picks the row just as a double-click does.
            Case 13

                Call CercaSUB()

        End Select
    End Sub

    Private Sub FricercaArticoli_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fields As String() = Nothing
        Dim Separator As String = ","
        ' XParametri must be set through Vparametri before the form loads.
        fields = Xparametri.Split(Separator.ToCharArray())

        ' The first label also names the window, for example "Ricerca Codice".
        Me.Text = "Ricerca " & fields(0)
        Me.DBCerca(Me, fields(0), fields(1), fields(2), fields(3), fields(4), fields(5), fields(6), fields(7), fields(8), fields(9), fields(10), fields(11), fields(12), fields(13), Val(fields(14)), Val(fields(15)), Val(fields(16)), Val(fields(17)), Val(fields(18)), Val(fields(19)), Val(fields(20)), XStringaSql)
        ' Button 0 takes image 0 and button 1 takes image 1, matching the close and search
        ' positions used in the click handler.
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Buttons(0).ImageIndex = 0
        Me.ToolBar1.Buttons(1).ImageIndex = 1
    End Sub

    Private Sub FricercaArticoli_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

    End Sub

    Public Property VnomeCampo() As Control
        Get
            Return Me.XnomeCampo
        End Get
        Set(ByVal Value As Control)
            Me.XnomeCampo = Value
        End Set
    End Property
    Public Property VnomeCampo2() As Control
        Get
            Return Me.XnomeCampo2
        End Get
        Set(ByVal Value As Control)
            Me.XnomeCampo2 = Value
        End Set
    End Property
    Public Property VnomeCampo3() As Control
        Get
            Return Me.XnomeCampo3
        End Get
        Set(ByVal Value As Control)
            Me.XnomeCampo3 = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes DBR, the connection DBCerca opens its query on; it has to be set before the
    ''' form loads.
    ''' </summary>
    Public Property VConnection() As Connection
        Get
            Return DBR
        End Get
        Set(ByVal Value As Connection)
            DBR = Value
        End Set
    End Property
    Public Property VstringaSql() As String
        Get
            Return Me.XStringaSql
        End Get
        Set(ByVal Value As String)
            Me.XStringaSql = Value
        End Set
    End Property
    Public Property Vparametri() As String
        Get
            Return Me.XParametri
        End Get
        Set(ByVal Value As String)
            Me.XParametri = Value
        End Set
    End Property


End Class
