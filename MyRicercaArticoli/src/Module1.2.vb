' Shared helpers for a Windows Forms search screen: an EventArgs that carries a text box and a
' string, global ADO and tree/array state, key-code constants, null-to-text conversion, focus
' highlighting, a file check, and ListView column, striping and sorting helpers. CursoreH and
' CursoreN work as a pair through the shared UltimoControllo field. CursoreH tints a text box and
' records it, and CursoreN later resets the tint on whichever control was recorded last.
Imports System.Drawing.Color
''' <summary>
''' Event argument that pairs a TextBox with a string value; both are fixed at construction and
''' exposed read-only.
''' </summary>
Public Class PassaParametri
    Inherits EventArgs
    Private ReadOnly mNomeCampoAggiorna As System.Windows.Forms.TextBox
    Private ReadOnly mValoreStringa As String
    Sub New(ByVal PNomeCampoAggiorna As System.Windows.Forms.TextBox, pValoreStringa As String)
        mNomeCampoAggiorna = PNomeCampoAggiorna
        mValoreStringa = pValoreStringa
    End Sub

    ReadOnly Property ValoreNomeCampo As System.Windows.Forms.TextBox
        Get
            ValoreNomeCampo = mNomeCampoAggiorna
        End Get
    End Property
    ReadOnly Property ValoreStringa As String
        Get
            ValoreStringa = mValoreStringa
        End Get
    End Property

End Class
Module Module1
    Public DBR As New ADODB.Connection
    Public TDR As New ADODB.Recordset
    ''' <summary>
    ''' VB array bounds are upper bounds, so Cnode and AssPos each hold 501 slots, indices 0 to 500.
    ''' </summary>
    Public Cnode(500) As System.Windows.Forms.TreeNode
    Public AssPos(500) As String, UltimoControllo As Windows.Forms.Control, XsiChain As Boolean, PosRecord, Indice, IndiceAssieme As Int32
    Public Const Ap As String = "'"
    ''' <summary>
    ''' These values match the Keys codes for F1 to F12, and Esc matches Keys.Escape.
    ''' </summary>
    Public Const F1 As Int32 = 112
    Public Const F2 As Int32 = 113
    Public Const F3 As Int32 = 114
    Public Const F4 As Int32 = 115
    Public Const F5 As Int32 = 116
    Public Const F6 As Int32 = 117
    Public Const F7 As Int32 = 118
    Public Const F8 As Int32 = 119
    Public Const F9 As Int32 = 120
    Public Const F10 As Int32 = 121
    Public Const F11 As Int32 = 122
    Public Const F12 As Int32 = 123
    Public Const Esc As Int32 = 27

    ''' <summary>
    ''' For Nothing or DBNull, tipo "A" gives " " and tipo "N" gives "0", while any other tipo
    ''' returns Nothing; other values are converted to String implicitly.
    ''' </summary>
    Function NoDbNull(ByVal NomeCampo As Object, ByVal tipo As String) As String
        If NomeCampo Is Nothing Or IsDBNull(NomeCampo) Then
            If tipo = "A" Then NoDbNull = " "
            If tipo = "N" Then NoDbNull = "0"
        Else
            NoDbNull = NomeCampo
        End If
    End Function

    Public Sub CursoreH(ByRef Xcontrol As Windows.Forms.TextBox)
        Xcontrol.SelectionStart = 0
        Xcontrol.SelectionLength = Xcontrol.Text.Length
        Xcontrol.BackColor = PapayaWhip
        Xcontrol.SelectAll()
        UltimoControllo = Xcontrol
    End Sub

    Public Sub CursoreN()
        ' Before any CursoreH call UltimoControllo is Nothing, and the handler turns the call into
        ' a silent no-op.
        On Error GoTo L0
        UltimoControllo.BackColor = System.Drawing.ColorTranslator.FromOle(-2147483643)
        Exit Sub
L0:
    End Sub

    ''' <summary>
    ''' Tests by opening the file for shared read, so any open error, such as a missing path or
    ''' denied access, yields False. FileClose still runs under Resume Next, so a failed open does
    ''' not raise there.
    ''' </summary>
    Public Function FileExists(ByRef Path As String) As Boolean
        Dim numFile As Integer
        numFile = FreeFile()

        On Error Resume Next
        FileOpen(numFile, Path, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        If Err.Number = 0 Then FileExists = True Else FileExists = False
        FileClose(numFile)
        On Error GoTo 0

    End Function
    Public Sub CaricaLVTestaRIC(ByVal LV As ListView, ByRef stringa As String, ByRef Lunghezza As Int32, ByRef allinea As String)
        Dim XXallinea As Windows.Forms.HorizontalAlignment

        ' Only the first letter counts, and "D" and "K" both right-align. An unmatched letter
        ' keeps the default Left, and an empty allinea throws in Substring.
        Select Case allinea.Substring(0, 1)
            Case "S"
                XXallinea = HorizontalAlignment.Left
            Case "D"
                XXallinea = HorizontalAlignment.Right
            Case "K"
                XXallinea = HorizontalAlignment.Right
            Case "C"
                XXallinea = HorizontalAlignment.Center
        End Select
        LV.Columns.Add(stringa, Lunghezza, XXallinea)
    End Sub

    Public Sub ColoraListView(ByVal LV As ListView, ByVal color1 As Color, ByVal color2 As Color)
        'color1 first color
        'color2 second color
        Dim LVI As ListViewItem, lvISubItem As ListViewItem.ListViewSubItem

        For Each LVI In LV.Items

            ' Rows 0, 2, 4 get color1 and rows 1, 3, 5 get color2; subitems copy the row color so
            ' the whole row is uniform.
            If LVI.Index Mod 2 = 0 Then
                LVI.BackColor = color1
            Else
                LVI.BackColor = color2
            End If

            For Each lvISubItem In LVI.SubItems
                lvISubItem.BackColor = LVI.BackColor
            Next
        Next
    End Sub
    Public Class ListViewItemComparer
        Implements IComparer
        Private col As Int32
        Private order As SortOrder
        Public Sub New()
            col = 0
            order = SortOrder.Ascending
        End Sub
        Public Sub New(ByVal column As Int32, ByVal order As SortOrder)

            col = column
            Me.order = order

        End Sub

        ''' <summary>
        ''' String.Compare on column col gives the order, and Descending negates it, so 1 becomes
        ''' -1. Any error, such as a column past the subitems, jumps to L0 and returns 0, treating
        ''' the items as equal.
        ''' </summary>
        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            On Error GoTo L0
            Dim returnVal As Integer

            ' Compare the two items.
            returnVal = [String].Compare(DirectCast(x, ListViewItem).SubItems(col).Text, DirectCast(y, ListViewItem).SubItems(col).Text)

            ' Determine whether the sort order is descending.
            If (order = SortOrder.Descending) Then
                ' Invert the value returned by String.Compare.
                returnVal = returnVal * -1
            End If
            Return returnVal
L0:
        End Function
    End Class
End Module
