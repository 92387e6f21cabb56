' Shared state and helpers for the Windows Forms screens: a global ADODB connection and recordset,
' key-code constants, fixed-size node and position arrays, and small routines for field
' highlighting, file checks and ListView setup. CursoreH highlights a TextBox and records it in
' UltimoControllo, and CursoreN later resets the colour of that same control, so the two are meant
' to be called in that order. CaricaLVTestaRIC builds header columns, ColoraListView stripes the
' rows, and ListViewItemComparer sorts items by the text of one column.
Imports ADODB
Module Module1
    Public DBR As New ADODB.Connection
    Public TDR As New ADODB.Recordset
    Public UltimoControllo As Windows.Forms.Control
    Public XsiChain As Boolean
    Public PosRecord As Integer
    Public Const Ap = "'"
    Public Indice As Integer
    Public IndiceAssieme As Integer
    ''' <summary>
    ''' These values match the System.Windows.Forms.Keys codes for F1 to F12 and Escape, so they can
    ''' be compared directly with a KeyCode.
    ''' </summary>
    Public Const F1 = 112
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
    ''' <summary>
    ''' Both arrays have 501 slots, indices 0 to 500.
    ''' </summary>
    Public Cnode(500) As TreeNode
    Public AssPos(500) As String

    Sub CursoreH(ByRef Xcontrol As System.Windows.Forms.TextBox)

        Xcontrol.SelectionStart = 0
        Xcontrol.SelectionLength = Len(Xcontrol.Text)
        Xcontrol.BackColor = Color.PapayaWhip
        Xcontrol.SelectAll()
        ' Remembered so that CursoreN knows which control to reset.
        UltimoControllo = Xcontrol
    End Sub
    Sub CursoreN()
        On Error GoTo L0
        ' If no control has been highlighted yet, UltimoControllo is Nothing and the error jumps
        ' to L0, so the call silently does nothing.
        UltimoControllo.BackColor = System.Drawing.ColorTranslator.FromOle(-2147483643)
L0:
        Exit Sub
    End Sub
    Public Function FileExists(ByRef Path As String) As Boolean
        Dim Stream As Integer
        Dim Valore As Boolean
        Stream = FreeFile()
        ' Errors no longer throw here, so a failed open only sets Err.Number, which is tested just
        ' below.
        On Error Resume Next
        FileOpen(Stream, Path, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

        If Err.Number = 0 Then
            Valore = True
        Else
            Valore = False
        End If

        FileClose(Stream)


        Resume Next

        Return Valore
    End Function
    Sub CaricaLVTestaRIC(ByVal LV As ListView, ByRef stringa As String, ByRef Lunghezza As Integer, ByRef allinea As String)
        Dim AreaAllineamento As HorizontalAlignment
        Dim scelta As String
        ' Only the first character counts: "S" gives Left, "D" and "K" give Right, and "C" gives
        ' Center. Any other value, including an empty string, leaves the default, Left.
        scelta = Microsoft.VisualBasic.Left(allinea, 1)
        Select Case scelta
            Case "S"
                AreaAllineamento = HorizontalAlignment.Left
            Case "D"
                AreaAllineamento = HorizontalAlignment.Right
            Case "K"
                AreaAllineamento = HorizontalAlignment.Right
            Case "C"
                AreaAllineamento = HorizontalAlignment.Center
        End Select
        LV.Columns.Add(stringa, Lunghezza, AreaAllineamento)
    End Sub
    Sub ColoraListView(ByVal LV As ListView, ByVal color1 As Drawing.Color, ByVal color2 As Drawing.Color)
        Dim riga As ListViewItem
        Dim Item As ListViewItem.ListViewSubItem
        For Each riga In LV.Items
            ' Even indices take color1 and odd indices take color2, so rows 0, 2 and 4 share one
            ' colour.
            If riga.Index Mod 2 = 0 Then
                riga.BackColor = color1
            Else
                riga.BackColor = color2
            End If
            For Each Item In riga.SubItems
                ' Each cell copies the row colour, so cells drawn with their own style still match
                ' the stripe.
                Item.BackColor = riga.BackColor

            Next

        Next

    End Sub
    Public Class ListViewItemComparer
        Implements IComparer
        Private col As Integer
        Private order As SortOrder
        Public Sub New()
            col = 0
            order = SortOrder.Ascending
        End Sub
        Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
            col = column
            Me.order = order
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim result As Integer
            ' The comparison is on text, not numbers, so "10" sorts before "9". Col must be a
            ' valid subitem index for both items.
            result = [String].Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
            If order = SortOrder.Descending Then
                ' Flipping the sign reverses the ascending result.
                result *= -1
            End If
            Return result
        End Function
    End Class

End Module
