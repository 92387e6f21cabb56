' Declares part of a Windows Forms form: designer-style disposal of its component container, the
' controls it exposes for event handling, a set of per-instance state fields, and a constructor
' that builds the control tree. The WithEvents control fields stay Nothing until
' InitializeComponent runs, which the constructor does first. The state fields are declared here
' with their starting values.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Windows.Forms
Imports ADODB
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormVenditeDeposito
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components are released only on an explicit Dispose (disposing True); during
        ' finalization managed objects are left alone. A Nothing container means no components
        ' were registered.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the form always releases its own handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these controls' events; assigning a
    ''' new object to one of these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents CodParte1 As System.Windows.Forms.TextBox
    Friend WithEvents Codparte2 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents VCodCli1 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Vdata2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Vdata1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents VdesStagione As System.Windows.Forms.TextBox
    Friend WithEvents VdesMArca As System.Windows.Forms.TextBox
    Friend WithEvents VDESCLASSE1 As System.Windows.Forms.TextBox
    Friend WithEvents VDESCLASSE2 As System.Windows.Forms.TextBox
    Friend WithEvents VDESCLASSE3 As System.Windows.Forms.TextBox
    Friend WithEvents VdesCli As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Vdeposito1 As System.Windows.Forms.TextBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Vdeposito3 As System.Windows.Forms.TextBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Vdeposito2 As System.Windows.Forms.TextBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents BnuovaRicerca As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator

    Private StringaTipiCausali As String
    ''' <summary>
    ''' Public fields such as this one, Progressivo and Trasparente can be set by code outside the
    ''' class, for example before the form is shown.
    ''' </summary>
    Public XStringaSql As String
    ''' <summary>
    ''' The Booleans start False and the Integer coordinates start at 0, so code that reads them
    ''' before any mouse event sees a not-moving, not-clicked state at the origin.
    ''' </summary>
    Private blnMoving As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    Private blnClick As Boolean = False
    Private XMouseDownX As Integer
    Private XMouseDownY As Integer
    Private Xresize As Boolean = False
    Public Progressivo As Integer
    Public Trasparente As Boolean
    Private SalvaWidth As Integer
    Private SalvaHeight As Integer
    Private PTipoGrafico As String
    ''' <summary>
    ''' Point.Empty equals (0,0), so this value alone cannot tell "no press recorded" apart from a
    ''' press at the form's origin.
    ''' </summary>
    Private mouseDownPoint As Point = Point.Empty
    Private origRotation As Integer = 0
    Private origInclination As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run first so the control fields are non-Nothing and their handlers
    ''' are attached before the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
