' Declares a Windows Forms form class as one part of a partial class: the control fields and
' private state live here, and InitializeComponent, called from the constructor, is defined in
' another part. Dispose releases the designer's component container before handing off to the base
' form.
#Region " Form "
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormVenditeMensile
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses bind to these controls, and assigning a new
    ''' object to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Vclasse1 As System.Windows.Forms.TextBox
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
    Friend WithEvents VdesDeposito As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Vdeposito As System.Windows.Forms.TextBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents BnuovaRicerca As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator

#Region " Dichiarazioni Private"
    Private StringaTipiCausali As String
    ''' <summary>
    ''' Public, so code outside the form can read or set it directly, as it can Progressivo and
    ''' Trasparente.
    ''' </summary>
    Public XStringaSql As String
    ''' <summary>
    ''' The Boolean flags start as False and the integer coordinates as zero until code assigns
    ''' them.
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
    ''' Point.Empty is the point (0,0).
    ''' </summary>
    Private mouseDownPoint As System.Drawing.Point = System.Drawing.Point.Empty
    Private origRotation As Integer = 0
    Private origInclination As Integer = 0
#End Region

    ''' <summary>
    ''' InitializeComponent must run here before any control field is used, since the fields stay
    ''' Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is False on the finalizer path, where managed objects are left alone.
        ' The null check covers forms whose designer code never created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form still releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
#End Region
