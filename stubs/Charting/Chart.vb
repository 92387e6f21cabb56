' Stand-in for System.Windows.Forms.DataVisualization.Charting.Chart: a control that keeps its areas,
' series, legends and titles and draws them plainly (columns, lines or a ring; no 3D), on screen and
' on paper through Printing.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing

Namespace System.Windows.Forms.DataVisualization.Charting
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Colori As Color() = {Color.SteelBlue, Color.Orange, Color.ForestGreen, Color.Firebrick,
            Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.Sienna, Color.HotPink, Color.SlateGray, Color.YellowGreen, Color.Peru}

        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Series As New SeriesCollection
        Public ReadOnly Property Legends As New LegendCollection
        Public ReadOnly Property Titles As New TitleCollection
        Public ReadOnly Property BorderSkin As New BorderSkin
        Public ReadOnly Property Printing As PrintingManager
        ''' <summary>
        ''' Palette, the anti-aliasing settings, the back gradient and BorderSkin are only stored;
        ''' drawing ignores them, whereas the library applies them.
        ''' </summary>
        Public Property Palette As ChartColorPalette
        Public Property AntiAliasing As AntiAliasingStyles
        Public Property TextAntiAliasingQuality As TextAntiAliasingQuality
        Public Property BackGradientStyle As GradientStyle
        Public Property BackSecondaryColor As Color
        Public Property BorderlineColor As Color = Color.Black
        Public Property BorderlineDashStyle As ChartDashStyle
        Public Property BorderlineWidth As Integer = 1

        Public Sub New()
            Printing = New PrintingManager(Me)
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
            AddHandler Modifiche.Cambiato, AddressOf Ridisegna
        End Sub

        Private Sub Ridisegna()
            Invalidate()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            RemoveHandler Modifiche.Cambiato, AddressOf Ridisegna
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Disegna(e.Graphics, ClientRectangle)
        End Sub

        Private Function ColoreSerie(s As Series, n As Integer) As Color
            If s.Color <> Color.Empty Then Return s.Color
            Return Colori(n Mod Colori.Length)
        End Function

        Private Shared Function Testo(p As DataPoint) As String
            If p.AxisLabel <> "" Then Return p.AxisLabel
            Return p.XValue.ToString("0.##")
        End Function

        ''' <summary>Draws titles, legends and the series into r.</summary>
        Friend Sub Disegna(g As Graphics, r As Rectangle)
            Using b As New SolidBrush(BackColor)
                g.FillRectangle(b, r)
            End Using
            If BorderlineDashStyle <> ChartDashStyle.NotSet AndAlso BorderlineWidth > 0 Then
                Using p As New Pen(BorderlineColor, BorderlineWidth)
                    g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
            End If
            Dim top As Integer = r.Y + 4
            For Each t As Title In Titles
                Dim h As Integer = CInt(g.MeasureString(t.Text, t.Font).Height)
                ' Every title is centred across the top whatever its Alignment, and its shadow
                ' settings are ignored.
                Using b As New SolidBrush(t.ForeColor), f As New StringFormat With {.Alignment = StringAlignment.Center}
                    g.DrawString(t.Text, t.Font, b, New RectangleF(r.X, top, r.Width, h), f)
                End Using
                top += h + 2
            Next
            Dim bottom As Integer = r.Bottom - 4
            For Each l As Legend In Legends
                If l.Enabled Then bottom = DisegnaLegenda(g, l, r, bottom)
            Next
            ' Only the first chart area is drawn and a series' ChartArea is not consulted; the
            ' library draws each area with its own series.
            Dim area As ChartArea = If(ChartAreas.Count > 0, ChartAreas(0), New ChartArea)
            Dim plot As New Rectangle(r.X + 60, top + 10, r.Width - 80, bottom - top - 40)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            For Each s As Series In Series
                ' A Doughnut series replaces the whole drawing and the other series are skipped,
                ' unlike the library, which draws each series in its area.
                If s.ChartType = SeriesChartType.Doughnut Then
                    DisegnaAnello(g, s, plot, area)
                    Return
                End If
            Next
            DisegnaAssi(g, plot, area)
        End Sub

        Private Function DisegnaLegenda(g As Graphics, l As Legend, r As Rectangle, bottom As Integer) As Integer
            Dim voci As New List(Of KeyValuePair(Of String, Color))
            For Each it As LegendItem In l.CustomItems
                voci.Add(New KeyValuePair(Of String, Color)(it.Name, it.Color))
            Next
            ' Each series gives one legend entry, a doughnut too, where the library lists one
            ' entry per data point; the legend's back colour and border are not drawn.
            For n As Integer = 0 To Series.Count - 1
                If Series(n).IsVisibleInLegend AndAlso Series(n).Legend = l.Name Then
                    voci.Add(New KeyValuePair(Of String, Color)(Series(n).Name, ColoreSerie(Series(n), n)))
                End If
            Next
            If voci.Count = 0 Then Return bottom
            Dim h As Integer = l.Font.Height + 4
            Dim x As Integer = r.X + 10, y As Integer = bottom - h
            If Not l.Position.Auto Then
                x = r.X + CInt(r.Width * l.Position.X / 100)
                y = r.Y + CInt(r.Height * l.Position.Y / 100)
            End If
            For Each v In voci
                Using b As New SolidBrush(v.Value)
                    g.FillRectangle(b, x, y + 2, h - 4, h - 4)
                End Using
                g.DrawString(v.Key, l.Font, Brushes.Black, x + h, y + 1)
                x += h + CInt(g.MeasureString(v.Key, l.Font).Width) + 10
            Next
            Return If(l.Position.Auto, y, bottom)
        End Function

        ''' <summary>Axes from the lowest (or 0) to the highest value; columns side by side per point, or lines.</summary>
        Private Sub DisegnaAssi(g As Graphics, plot As Rectangle, area As ChartArea)
            If area.BackColor <> Color.Empty Then
                Using b As New SolidBrush(area.BackColor)
                    g.FillRectangle(b, plot)
                End Using
            End If
            Dim n As Integer = 0, minimo As Double = 0, massimo As Double = 0
            For Each s As Series In Series
                n = Math.Max(n, s.Points.Count)
                For Each p As DataPoint In s.Points
                    minimo = Math.Min(minimo, p.YValues(0))
                    massimo = Math.Max(massimo, p.YValues(0))
                Next
            Next
            If massimo = minimo Then massimo = minimo + 1
            Dim fy = Function(v As Double) CSng(plot.Bottom - (v - minimo) / (massimo - minimo) * plot.Height)
            Dim font As Font = area.AxisY.LabelStyle.Font
            Using assi As New Pen(area.AxisX.LineColor)
                g.DrawLine(assi, plot.Left, plot.Top, plot.Left, plot.Bottom)
                g.DrawLine(assi, plot.Left, fy(0), plot.Right, fy(0))
            End Using
            ' Axis Interval and MajorGrid are ignored: there are always five Y labels and no grid
            ' lines, whereas the library draws major grid lines by default.
            For k As Integer = 0 To 4
                Dim v As Double = minimo + (massimo - minimo) * k / 4
                g.DrawString(v.ToString("#,##0.##"), font, Brushes.Black, plot.Left - 58, fy(v) - font.Height \ 2)
            Next
            If n = 0 Then Return
            Dim passo As Single = CSng(plot.Width / n)
            Dim colonne As New List(Of Series)
            For Each s As Series In Series
                If s.ChartType = SeriesChartType.Column Then colonne.Add(s)
            Next
            Using centro As New StringFormat With {.Alignment = StringAlignment.Center}
                For i As Integer = 0 To n - 1
                    For Each s As Series In Series
                        If i < s.Points.Count Then
                            g.DrawString(Testo(s.Points(i)), area.AxisX.LabelStyle.Font, Brushes.Black, plot.Left + passo * i + passo / 2, plot.Bottom + 2, centro)
                            Exit For
                        End If
                    Next
                Next
            End Using
            For k As Integer = 0 To Series.Count - 1
                Dim s As Series = Series(k)
                Using b As New SolidBrush(ColoreSerie(s, k)), p As New Pen(ColoreSerie(s, k), 2)
                    Dim prec As PointF = PointF.Empty
                    For i As Integer = 0 To s.Points.Count - 1
                        Dim v As Double = s.Points(i).YValues(0)
                        ' Points are placed by index even when IsXValueIndexed is False, where the
                        ' library places them by XValue.
                        Dim x As Single = plot.Left + passo * i
                        Dim pt As PointF
                        ' Every chart type other than Column (and Doughnut, handled earlier) is
                        ' drawn as a line, unlike the library's many types.
                        If s.ChartType = SeriesChartType.Column Then
                            Dim w As Single = passo * 0.8F / colonne.Count
                            x += passo * 0.1F + w * colonne.IndexOf(s)
                            g.FillRectangle(b, x, Math.Min(fy(v), fy(0)), w, Math.Abs(fy(v) - fy(0)))
                            pt = New PointF(x, fy(v))
                        Else
                            pt = New PointF(x + passo / 2, fy(v))
                            If i > 0 Then g.DrawLine(p, prec, pt)
                        End If
                        prec = pt
                        If s.IsValueShownAsLabel Then g.DrawString(v.ToString("#,##0.##"), font, Brushes.Black, pt.X, pt.Y - font.Height)
                    Next
                End Using
            Next
        End Sub

        ''' <summary>A ring of the series' points, each labelled with its text.</summary>
        Private Sub DisegnaAnello(g As Graphics, s As Series, plot As Rectangle, area As ChartArea)
            Dim totale As Double = 0
            For Each p As DataPoint In s.Points
                totale += Math.Abs(p.YValues(0))
            Next
            If totale = 0 Then Return
            Dim lato As Integer = Math.Min(plot.Width, plot.Height)
            Dim cerchio As New Rectangle(plot.X + (plot.Width - lato) \ 2, plot.Y + (plot.Height - lato) \ 2, lato, lato)
            Dim inizio As Single = -90
            For i As Integer = 0 To s.Points.Count - 1
                Dim ampiezza As Single = CSng(Math.Abs(s.Points(i).YValues(0)) / totale * 360)
                ' Slices take the fixed colours by point index, ignoring the series' Color.
                Using b As New SolidBrush(Colori(i Mod Colori.Length))
                    If ampiezza > 0 Then g.FillPie(b, cerchio, inizio, ampiezza)
                End Using
                Dim a As Double = (inizio + ampiezza / 2) * Math.PI / 180
                g.DrawString(Testo(s.Points(i)), area.AxisX.LabelStyle.Font, Brushes.Black,
                             CSng(cerchio.X + lato / 2 + Math.Cos(a) * lato * 0.4), CSng(cerchio.Y + lato / 2 + Math.Sin(a) * lato * 0.4))
                inizio += ampiezza
            Next
            Dim raggio As Double = If(IsNumeric(s.Item("DoughnutRadius")), CDbl(s.Item("DoughnutRadius")), 60)
            Dim foro As Integer = CInt(lato * (100 - raggio) / 100)
            Using b As New SolidBrush(BackColor)
                g.FillEllipse(b, cerchio.X + (lato - foro) \ 2, cerchio.Y + (lato - foro) \ 2, foro, foro)
            End Using
        End Sub
    End Class

    ''' <summary>Prints the chart's picture on one page through PrintDocument.</summary>
    Public Class PrintingManager
        Private ReadOnly Grafico As Chart
        Public ReadOnly Property PrintDocument As New PrintDocument

        Friend Sub New(chart As Chart)
            Grafico = chart
            AddHandler PrintDocument.PrintPage, AddressOf Pagina
        End Sub

        Private Sub Pagina(sender As Object, e As PrintPageEventArgs)
            Grafico.Disegna(e.Graphics, e.MarginBounds)
        End Sub

        Public Sub Print(showPrintDialog As Boolean)
            If showPrintDialog Then
                Using d As New PrintDialog With {.Document = PrintDocument}
                    If d.ShowDialog() <> DialogResult.OK Then Return
                End Using
            End If
            PrintDocument.Print()
        End Sub
    End Class
End Namespace
