Imports Geconnect.CONSTANT
Imports Geconnect.good4
Imports Super2d3dGraphLibrary.Super2d3dGraph
Imports Super2d3dGraphLibrary.SuperText

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormVenditeSettimana
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public XStringaSql As String
    ''' <summary>
    ''' Filters FControlPanel restores into every sales panel; this weekly panel has no boxes for them.
    ''' </summary>
    Friend VANNO2, VANNO3, Vclasse1, Vclasse2, Vclasse3, Vmarca, Vstagione As New TextBox

    ''' <summary>
    ''' The explicit False and 0 initializers here and below match the Visual Basic defaults for
    ''' Boolean and Integer, so removing them changes nothing.
    ''' </summary>
    Private blnMoving As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    Private blnClick As Boolean = False
    Private XMouseDownX As Integer
    Private XMouseDownY As Integer

    Private Xresize As Boolean = False

    ''' <summary>
    ''' Progressivo and Trasparente are Public and writable from outside this class. Until they are
    ''' assigned they hold 0 and False.
    ''' </summary>
    Public Progressivo As Integer
    Public Trasparente As Boolean

    ''' <summary>
    ''' These hold 0 until they are assigned.
    ''' </summary>
    Private SalvaWidth As Integer
    Private SalvaHeight As Integer

    Private mouseDownPoint As Point = Point.Empty

    Private origRotation As Integer = 0
    Private origInclination As Integer = 0

    ''' <summary>
    ''' Every control field above is Nothing until InitializeComponent assigns it, so no control,
    ''' chart or text box may be touched before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form sovrascrive il metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is False when this runs from the finalizer, where other managed objects may
        ' already be gone, so the container is released only on an explicit Dispose. Components
        ' stays Nothing when no designer component needed a container, and the null check covers
        ' that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's window handle and inherited resources
        ' are released even when only the finalizer reaches this method.
        MyBase.Dispose(disposing)
    End Sub

End Class
