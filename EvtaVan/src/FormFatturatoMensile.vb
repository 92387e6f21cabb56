' Declares the designer-side part of a Windows Forms form. Its controls (text boxes, masked text
' boxes, buttons, labels and tool strip items) are held as WithEvents fields, so Handles clauses
' elsewhere in the partial class can attach to their events. The constructor builds the controls
' through InitializeComponent, and Dispose releases the components container before the base form
' cleans up. Plain fields also hold a public string, an integer Progressivo, mouse coordinates,
' saved sizes and chart rotation and inclination values for the rest of the class.
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Math
Imports GeConnect
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO.File
Imports ADODB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormFatturatoMensile
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, so managed objects are left
        ' alone; components is checked because it can be Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own resources are released even when
        ' there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent assigns it, so code must not
    ''' touch these before the constructor finishes.
    ''' </summary>
    Friend WithEvents Vclasse2 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Vclasse1 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents CodParte1 As System.Windows.Forms.TextBox
    Friend WithEvents Codparte2 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents VCodCli1 As System.Windows.Forms.TextBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Vdata2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Vdata1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents VdesCli As System.Windows.Forms.TextBox
    Friend WithEvents VdesStagione As System.Windows.Forms.TextBox
    Friend WithEvents VdesMArca As System.Windows.Forms.TextBox
    Friend WithEvents VDESCLASSE1 As System.Windows.Forms.TextBox
    Friend WithEvents VDESCLASSE2 As System.Windows.Forms.TextBox
    Friend WithEvents VDESCLASSE3 As System.Windows.Forms.TextBox
    Friend WithEvents VdesDeposito As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Vdeposito As System.Windows.Forms.TextBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents BNuovaRicerca As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator

    Public XStringaSql As String

    Private blnMoving As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    Private blnClick As Boolean = False
    Private XMouseDownX As Integer
    Private XMouseDownY As Integer

    Public Progressivo As Integer

    Private Xresize As Boolean = False
    Public Trasparente As Boolean
    Private SalvaWidth As Integer
    Private SalvaHeight As Integer


#Region "Gestione del Grafico"
    ''' <summary>
    ''' Point.Empty is (0, 0), the starting point before any mouse press is recorded.
    ''' </summary>
    Private mouseDownPoint As Point = Point.Empty
    Private origRotation As Integer = 0
    Private origInclination As Integer = 0

#End Region

    ''' <summary>
    ''' InitializeComponent must run first, since all later code relies on the control fields having
    ''' been created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
