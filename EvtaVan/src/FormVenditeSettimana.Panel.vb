Imports ADODB
Imports System.Data.SqlClient
Imports Microsoft.Win32.SafeHandles
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Text

Imports Super2d3dGraphLibrary
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports System.Linq
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class FormVenditeSettimana
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws the weekly chart in the requested style. A blank or all-space type falls back to
    ''' "BAR3D". The type must not be Nothing, because calling Trim on it would throw. The form
    ''' first returns to the size ApriSelezioneDocumenti saved and the search box is hidden.
    ''' CaricaIstogrammaSettimana then runs with the type, and only after it does the splitter go
    ''' back to 160.
    ''' </summary>
    Public Sub Compilasql(ByVal TipoGrafico As String)
        If TipoGrafico.Trim = "" Then
            TipoGrafico = "BAR3D"
        End If


        ' SalvaWidth and SalvaHeight are written only by ApriSelezioneDocumenti when it opens the
        ' search box, and they hold 0 until then.
        Dim Size1 As New Size(SalvaWidth, SalvaHeight)
        Me.Size = Size1

        BoxRicerca.Visible = False
        CaricaIstogrammaSettimana(TipoGrafico)
        SplitContainer1.SplitterDistance = 160
    End Sub
    ''' <summary>
    ''' Toggles the search box. Opening it first records the current size so Compilasql can return
    ''' to it later, then switches to a fixed 727 by 411 layout. Closing it from here only hides the
    ''' box and leaves the form at its enlarged size.
    ''' </summary>
    Public Sub ApriSelezioneDocumenti()
        If BoxRicerca.Visible Then
            Dim Size1 As New Size(SalvaWidth, SalvaHeight)
            BoxRicerca.Visible = False
        Else
            'salva stato Box ricerca
            SalvaWidth = Me.Width
            SalvaHeight = Me.Height
            Dim Size1 As New Size(727, 411)
            Me.Size = Size1
            Me.Refresh()
            BoxRicerca.Visible = True
        End If
    End Sub


    Private Sub FormOrdiniVendite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Chart1.Titles.Item("Title1").Text = "Analisi Venduto per Mese / Anno "
    End Sub

    ''' <summary>
    ''' Collapses the form to a 62-pixel strip or reopens it at 411 pixels high, keeping the current
    ''' width either way. Collapsing also makes the form half transparent and reopening makes it
    ''' opaque, and Trasparente changes along with Opacity so the transparency button's next click
    ''' flips it correctly. The flag apri lives in Module1, so every form that reads it shares it.
    ''' SalvaStato runs after both the flag and the opacity have changed.
    ''' </summary>
    Private Sub BapriChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BapriChiudi.Click
        If apri Then
            ' minimizzo
            Dim Size As New Size(Me.Width, 62)
            Me.Size = Size
            apri = False
            BapriChiudi.Image = My.Resources.down
            Me.Opacity = 0.5
            Trasparente = True
            SalvaStato()
            BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"
        Else
            ' apro
            Dim Size As New Size(Me.Width, 411)
            Me.Size = Size
            apri = True
            BapriChiudi.Image = My.Resources.up
            Trasparente = False
            Me.Opacity = 1
            SalvaStato()
            BapriChiudi.ToolTipText = "Minimizza finestra"
        End If
    End Sub
    ''' <summary>
    ''' Flips between half and full opacity. Trasparente must stay in step with Opacity, because
    ''' both this handler and BapriChiudi pick the next state from the flag rather than from
    ''' Opacity. Each tooltip names what the next click will do.
    ''' </summary>
    Private Sub Btrasparente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btrasparente.Click
        If Trasparente = False Then
            Me.Opacity = 0.5
            Trasparente = True
            SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Visibile"
        Else
            Trasparente = False
            Me.Opacity = 1
            SalvaStato()
            Btrasparente.ToolTipText = "Rendi finestra Trasparente"
        End If
    End Sub

    ''' <summary>
    ''' After a user resize the splitter goes back to 160, the same value Compilasql uses, and the
    ''' new size is persisted.
    ''' </summary>
    Private Sub FORM_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        SplitContainer1.SplitterDistance = 160
        SalvaStato()
    End Sub
    ''' <summary>
    ''' Deletes this panel's CFGPANEL0F row when the form closes. SQLCancella pastes each value
    ''' straight into its WHERE clause, so the two text keys are wrapped in single quotes here while
    ''' the numeric Progressivo is not. The final argument 2 makes it use indexes 0 through 2 of the
    ''' arrays.
    ''' </summary>
    Private Sub FORM_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim Tabella(10), Campi(10) As String
        Tabella(0) = "FUSER" : Campi(0) = "'" & User & "'"
        Tabella(1) = "FAPPLICAZ" : Campi(1) = "'" & VTIPOAPPLICAZIONE.Text & "'"
        Tabella(2) = "FPROGR" : Campi(2) = Progressivo
        SQLCancella("CFGPANEL0F", Tabella, Campi, 2)
    End Sub

    Private Sub BotCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCerca.Click
        ApriSelezioneDocumenti()
    End Sub
    ''' <summary>
    ''' Opens the client lookup for the first client box. The typed text is used as a prefix of the
    ''' company name, and an empty box lists the whole CLIENTI table ordered by name. The lookup
    ''' receives the box itself through VnomeCampo, the DBR connection and a fixed column
    ''' description string.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim XRICERCASPECIFICA As String
        XRICERCASPECIFICA = "SELECT CLIENTI.[cod cliente], CLIENTI.[ragione sociale], CLIENTI.indirizzo, CLIENTI.cap, CLIENTI.città "
        XRICERCASPECIFICA = XRICERCASPECIFICA & " From CLIENTI "
        If Trim(VCodCli1.Text.Trim) <> "" Then
            XRICERCASPECIFICA = XRICERCASPECIFICA & " Where (CLIENTI.[ragione sociale] Like '" & Trim(VCodCli1.Text) & "%' ) "
        End If
        XRICERCASPECIFICA = XRICERCASPECIFICA & " Order by CLIENTI.[ragione sociale]"

        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = XRICERCASPECIFICA
        MyRicerca.VnomeCampo = VCodCli1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Cliente,S,Ragione Sociale,S,indirizzo,S,CAP ,S,Località ,S, ,A, ,S,100,400,400,100,200,0,0"
        ' ShowDialog is modal, so the lines after it run only once the lookup window has closed.
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Same lookup as Button3_Click, bound to the second client box.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim XRICERCASPECIFICA As String
        XRICERCASPECIFICA = "SELECT CLIENTI.[cod cliente], CLIENTI.[ragione sociale], CLIENTI.indirizzo, CLIENTI.cap, CLIENTI.città "
        XRICERCASPECIFICA = XRICERCASPECIFICA & " From CLIENTI "
        If Trim(VCodCli2.Text.Trim) <> "" Then
            XRICERCASPECIFICA = XRICERCASPECIFICA & " Where (CLIENTI.[ragione sociale] Like '" & Trim(VCodCli2.Text) & "%' ) "
        End If
        XRICERCASPECIFICA = XRICERCASPECIFICA & " Order by CLIENTI.[ragione sociale]"

        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = XRICERCASPECIFICA
        MyRicerca.VnomeCampo = VCodCli2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Cliente,S,Ragione Sociale,S,indirizzo,S,CAP ,S,Località ,S, ,A, ,S,100,400,400,100,200,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Article lookup for the first article box. The typed text filters [ARTICOLI MAGAZZINO] by
    ''' prefix of the article name, and an empty box lists every article.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim XRICERCASPECIFICA As String
        XRICERCASPECIFICA = "SELECT [ARTICOLI MAGAZZINO].[cod articolo], [ARTICOLI MAGAZZINO].[nome articolo] "
        XRICERCASPECIFICA = XRICERCASPECIFICA & " FROM [ARTICOLI MAGAZZINO] "
        If Trim(CodParte1.Text.Trim) <> "" Then
            XRICERCASPECIFICA = XRICERCASPECIFICA & " Where ([ARTICOLI MAGAZZINO].[nome articolo] Like '" & Trim(CodParte1.Text) & "%' ) "
        End If
        XRICERCASPECIFICA = XRICERCASPECIFICA & " Order by [ARTICOLI MAGAZZINO].[nome articolo]"

        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = XRICERCASPECIFICA
        MyRicerca.VnomeCampo = CodParte1
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Articolo,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    ''' <summary>
    ''' Same article lookup as Button1_Click, bound to the second article box.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim XRICERCASPECIFICA As String
        XRICERCASPECIFICA = "SELECT [ARTICOLI MAGAZZINO].[cod articolo], [ARTICOLI MAGAZZINO].[nome articolo] "
        XRICERCASPECIFICA = XRICERCASPECIFICA & " FROM [ARTICOLI MAGAZZINO] "
        If Trim(Codparte2.Text.Trim) <> "" Then
            XRICERCASPECIFICA = XRICERCASPECIFICA & " Where ([ARTICOLI MAGAZZINO].[nome articolo] Like '" & Trim(Codparte2.Text) & "%' ) "
        End If
        XRICERCASPECIFICA = XRICERCASPECIFICA & " Order by [ARTICOLI MAGAZZINO].[nome articolo]"

        MyRicerca = New MyRicerca.FRicerca
        MyRicerca.VstringaSql = XRICERCASPECIFICA
        MyRicerca.VnomeCampo = Codparte2
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = "Codice Articolo,S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub
    ''' <summary>
    ''' LocationChanged fires repeatedly while the window is dragged, so SalvaStato runs for each
    ''' intermediate position, not just the final one.
    ''' </summary>
    Private Sub FormOrdiniVendite_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        SalvaStato()
    End Sub
    ''' <summary>
    ''' VConnection and VConnection2 read and write the module-level DBR and DBR2, so setting them
    ''' on one form changes the connection seen by every other user of Module1. The lookups above
    ''' use DBR, while the Module1 helpers work on DB2.
    ''' </summary>
    Public Property VConnection() As Connection
        Get
            Return DBR
        End Get
        Set(ByVal value As Connection)
            DBR = value
        End Set
    End Property
    Public Property VConnection2() As Connection
        Get
            Return DBR2
        End Get
        Set(ByVal value As Connection)
            DBR2 = value
        End Set
    End Property
    Public Property VstringaSql() As String
        Get
            Return Me.XStringaSql
        End Get
        Set(ByVal value As String)
            Me.XStringaSql = value
        End Set
    End Property
    ''' <summary>
    ''' TipoConnessione is module-level as well, and DataConv reads it to choose the date literal
    ''' syntax.
    ''' </summary>
    Public Property VTipoConnessione() As String
        Get
            Return TipoConnessione
        End Get
        Set(ByVal value As String)
            TipoConnessione = value
        End Set
    End Property

    ''' <summary>
    ''' Progressivo is an Integer exposed as a String, so the setter relies on implicit conversion
    ''' and a non-numeric value raises InvalidCastException. VSalvaWidth and VSalvaHeight below
    ''' behave the same way.
    ''' </summary>
    Public Property Vprogr() As String
        Get
            Return Me.Progressivo
        End Get
        Set(ByVal value As String)
            Me.Progressivo = value
        End Set
    End Property
    Public Property VTrasparente() As Boolean
        Get
            Return Me.Trasparente
        End Get
        Set(ByVal value As Boolean)
            Me.Trasparente = value
        End Set
    End Property
    Public Property VSalvaWidth() As String
        Get
            Return Me.SalvaWidth
        End Get
        Set(ByVal value As String)
            Me.SalvaWidth = value
        End Set
    End Property
    Public Property VSalvaHeight() As String
        Get
            Return Me.SalvaHeight
        End Get
        Set(ByVal value As String)
            Me.SalvaHeight = value
        End Set
    End Property
    ''' <summary>
    ''' While a button is held after a press on the chart, dragging rotates the 3D area one degree
    ''' per pixel. The angle is measured from the values saved in Chart1_MouseDown, not built up
    ''' event by event. Moving left gives a positive xDiff and raises Rotation, and moving down
    ''' raises Inclination.
    ''' </summary>
    Private Sub Chart1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseMove
        ' A press exactly at pixel (0,0) stores a point equal to Point.Empty, so that drag is
        ' ignored.
        If Not mouseDownPoint.IsEmpty Then
            Dim xDiff As Integer = mouseDownPoint.X - e.X
            Dim yDiff As Integer = e.Y - mouseDownPoint.Y
            Dim Contatore As Integer, newValue As Integer
            ' Set X Rotation
            newValue = origRotation
            ' Each step wraps past the end of the range because 180 jumps to -180 before the
            ' increment. Starting at 178 with xDiff 5, the values run 179, 180, -179, -178, -177.
            ' Inclination below wraps the same way within -90 to 90.
            Contatore = 0
            While Contatore <> xDiff
                If xDiff > 0 Then
                    If newValue >= 180 Then
                        newValue = -180
                    End If
                    newValue += 1
                Else
                    If newValue <= -180 Then
                        newValue = 180
                    End If
                    newValue -= 1
                End If
                Contatore += (If((xDiff > 0), 1, -1))
            End While
            Chart1.ChartAreas(0).Area3DStyle.Rotation = newValue
            ' Set Y Rotation
            newValue = origInclination
            Contatore = 0
            While Contatore <> yDiff
                If yDiff > 0 Then
                    If newValue >= 90 Then
                        newValue = -90
                    End If
                    newValue += 1
                Else
                    If newValue <= -90 Then
                        newValue = 90
                    End If
                    newValue -= 1
                End If
                Contatore += (If((yDiff > 0), 1, -1))
            End While
            Chart1.ChartAreas(0).Area3DStyle.Inclination = newValue
            ' Update chart
            Chart1.Invalidate()
            ' Update paints the invalidated chart at once instead of waiting for the next paint
            ' message, so the rotation follows the mouse.
            Chart1.Update()
        End If
    End Sub

    ''' <summary>
    ''' Records the press point and the current angles that Chart1_MouseMove measures from.
    ''' </summary>
    Private Sub Chart1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseDown
        mouseDownPoint = New Point(e.X, e.Y)
        origRotation = Chart1.ChartAreas(0).Area3DStyle.Rotation
        origInclination = Chart1.ChartAreas(0).Area3DStyle.Inclination
    End Sub

    ''' <summary>
    ''' Clearing the point ends the drag, since Chart1_MouseMove acts only while the point is
    ''' non-empty.
    ''' </summary>
    Private Sub Chart1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseUp
        Chart1.Cursor = Cursors.Hand
        ' Reset the Point
        mouseDownPoint = Point.Empty
    End Sub

    ''' <summary>
    ''' Buttons 6, 7 and 8 redraw the chart in the BAR3D, LINE and 3DSPINE styles through
    ''' Compilasql.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Compilasql("BAR3D")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Compilasql("LINE")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Compilasql("3DSPINE")
    End Sub


    ''' <summary>
    ''' Prints each visible chart in landscape, so with both charts visible two separate print jobs
    ''' start. Passing True to Print shows the print dialog first.
    ''' </summary>
    Private Sub BotStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotStampa.Click

        If Chart1.Visible Then

            Chart1.Printing.PrintDocument.DefaultPageSettings.Landscape = True

            For Each Risoluzione As System.Drawing.Printing.PrinterResolution _
            In Chart1.Printing.PrintDocument.PrinterSettings.PrinterResolutions
                ' The loop keeps the last resolution whose kind is High. If the printer lists
                ' none, its default resolution stays in place.
                If Risoluzione.Kind.ToString = "High" Then
                    Chart1.Printing.PrintDocument.DefaultPageSettings.PrinterResolution = Risoluzione
                End If
            Next
            Chart1.Printing.Print(True)
        End If
        If Chart2.Visible Then
            Chart2.Printing.PrintDocument.DefaultPageSettings.Landscape = True

            For Each Risoluzione As System.Drawing.Printing.PrinterResolution _
            In Chart2.Printing.PrintDocument.PrinterSettings.PrinterResolutions
                If Risoluzione.Kind.ToString = "High" Then
                    Chart2.Printing.PrintDocument.DefaultPageSettings.PrinterResolution = Risoluzione
                End If
            Next
            Chart2.Printing.Print(True)
        End If

    End Sub


End Class
