' Stand-in for the Super2d3dGraph chart control: holds every setting the forms' designers give it,
' keeps the series (one ArrayList of values per series) and draws them plainly as columns or lines.
Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class Super2d3dGraph
    Inherits Control

    Private Shared ReadOnly Colori As Color() = {Color.SteelBlue, Color.Orange, Color.ForestGreen, Color.Firebrick, Color.MediumPurple, Color.Teal}

    ' What is drawn.
    Public Property Series As ArrayList()
    Public Property Style As STYLE2D3D
    Public Property Title As String = ""
    Public Property TitleColor As Color = Color.Black
    Public Property TitleFont As Font = New Font("Arial", 12, FontStyle.Bold)
    Public Property ItemsLegend As String()
    Public Property SeriesLegend As String()
    Public Property SeriesColor As Color()
    Public Property SeriesFillStyle As Brush()
    Public Property SeriesBorderStyle As Pen()
    Public Property SeriesLineStyle As Pen()
    Public Property SeriesPictures As Image()
    Public Property ShowLegend As Boolean = True
    Public Property LegendColor As Color = Color.Black
    Public Property LegendFont As Font = New Font("Arial", 10)
    Public Property ShowValues As Boolean
    Public Property ValuesFormat As String = "N"
    Public Property ValuesColor As Color = Color.Black
    Public Property ValuesFont As Font = New Font("Arial", 9)
    Public Property ShowXAxis As Boolean = True
    Public Property XAxisColor As Color = Color.Black
    Public Property XAxisValuesFont As Font = New Font("Arial", 9)
    Public Property YAxisColor As Color = Color.Black
    Public Property YAxisNumericFormat As String = "N"
    Public Property YAxisValuesFont As Font = New Font("Arial", 9)
    Public Property MarginBottom As Integer = 20
    Public Property MarginLeft As Integer = 20
    Public Property MarginRight As Integer = 20
    Public Property MarginTop As Integer = 20
    Public Property Quality As SmoothingMode

    ' Settings kept as given.
    Public Property AutoRefresh As Boolean
    Public Property BackStyle As STYLEBACKGROUND
    Public Property BorderColor As Color
    Public Property BubbleMaxRadius As Integer
    Public Property BuiltinDialogAllowed As Boolean
    Public Property BuiltinDialogLanguage As LANGUAGE
    Public Property Calculation As CALCULATION
    Public Property CastShadows As Boolean
    Public Property ChartInnerRectangle As Rectangle
    Public Property CompositeMode As Boolean
    Public Property DataTableBackColor As Color
    Public Property DataTableColor As Color
    Public Property DataTableFont As Font
    Public Property DataTableText As String
    Public Property Depth As Integer
    Public Property GanttSetToday As Date
    Public Property GanttSetTodayLabel As String
    Public Property GaugeBackStyle As Brush
    Public Property GaugeBigTickStyle As Pen
    Public Property GaugeBorderStyle As Pen
    Public Property GaugeCentralCircleBackStyle As Brush
    Public Property GaugeCentralCircleBorderStyle As Pen
    Public Property GaugeCentralCircleRadius As Single
    Public Property GaugeMarginFactor As Single
    Public Property GaugeNeedleStyle As Pen
    Public Property GaugeSmallTickStyle As Pen
    Public Property GridBackgroundImage As Image
    Public Property GridBackgroundImageTransparency As Integer
    Public Property HoleSize As Integer
    Public Property HotSpotBackColor As Color
    Public Property HotSpotColor As Color
    Public Property HotSpotDateTimeFormat As String
    Public Property HotSpotNumericFormat As String
    Public Property HotSpotsEnabled As Boolean
    Public Property HotSpotShowCross As Boolean
    Public Property HotSpotTooltips As String()
    Public Property Image As Bitmap
    Public Property ItemColors As Color()
    Public Property ItemsHighlight As Boolean()
    Public Property LegendAlignment As STYLEALIGNMENT
    Public Property LegendBackColor As Color
    Public Property LegendText As String
    Public Property LicenseeIdentifier As String
    Public Property MarkHighest As Boolean
    Public Property MarkLowest As Boolean
    Public Property PointSize As Integer
    Public Property PointStyle As STYLEPOINT
    Public Property Resolution As Integer
    Public Property ShadowColored As Boolean
    Public Property ShadowOffset As Integer
    Public Property ShadowSmooth As Boolean
    Public Property ShowDataTable As Boolean
    Public Property ShowDividerX As Boolean
    Public Property ShowItemsLegend As Boolean
    Public Property ShowLegendInDataTable As Boolean
    Public Property ShowPoints As Boolean
    Public Property ShowSolidColors As Boolean
    Public Property ShowSurface As Boolean
    Public Property ShowValuesMax As Double
    Public Property ShowValuesMin As Double
    Public Property SlantX As Single
    Public Property SlantY As Single
    Public Property Thickness As Integer
    Public Property ValuesAlignment As StringAlignment
    Public Property ValuesBackColor As Color
    Public Property ValuesLocationStyle As STYLECAPTIONLOCATION
    Public Property ValuesStyle As STYLECAPTION
    Public Property WallsBackColorPrincipal As Color
    Public Property WallsBackColorSecondary As Color
    Public Property WallsBackStyle As STYLEWALLBACKGROUND
    Public Property WallStyle As STYLEWALLS
    Public Property XAxisDividersCount As Long
    Public Property XAxisHeight As Integer
    Public Property XAxisLabelsRotated As Boolean
    Public Property XAxisLabelsRotated90 As Boolean
    Public Property XAxisNumericFormat As String
    Public Property XAxisScaleMaximum As Single
    Public Property XAxisScaleMaximumDateTime As Date
    Public Property XAxisScaleMinimum As Single
    Public Property XAxisScaleMinimumDateTime As Date
    Public Property XAxisScaleMode As SCALEMODE
    Public Property XAxisTitle As String
    Public Property XAxisTitleFont As Font
    Public Property YAxisDividersCount As Long
    Public Property YAxisIndicators As Double()
    Public Property YAxisLabelsRotated As Boolean
    Public Property YAxisLeftWidth As Integer
    Public Property YAxisLocation As STYLEYAXISLOCATION
    Public Property YAxisRightWidth As Integer
    Public Property YAxisScaleMaximum As Single
    Public Property YAxisScaleMinimum As Single
    Public Property YAxisScaleMode As SCALEMODE
    Public Property YAxisShowDividers As Boolean
    Public Property YAxisTitle As String
    Public Property YAxisTitleFont As Font

    Public Sub New()
        DoubleBuffered = True
        ResizeRedraw = True
    End Sub

    ''' <summary>Redraws the chart from the current settings and series.</summary>
    Public Sub RefreshChart()
        Invalidate()
    End Sub

    Private Function Pennello(k As Integer) As Brush
        If SeriesFillStyle IsNot Nothing AndAlso k < SeriesFillStyle.Length AndAlso SeriesFillStyle(k) IsNot Nothing Then Return SeriesFillStyle(k)
        If SeriesColor IsNot Nothing AndAlso k < SeriesColor.Length Then Return New SolidBrush(SeriesColor(k))
        Return New SolidBrush(Colori(k Mod Colori.Length))
    End Function

    Private Function Penna(k As Integer) As Pen
        If SeriesLineStyle IsNot Nothing AndAlso k < SeriesLineStyle.Length AndAlso SeriesLineStyle(k) IsNot Nothing Then Return SeriesLineStyle(k)
        Return New Pen(If(SeriesColor IsNot Nothing AndAlso k < SeriesColor.Length, SeriesColor(k), Colori(k Mod Colori.Length)), 2)
    End Function

    ''' <summary>Title on top, series legend at the bottom; one group of columns per item (or one line
    ''' per series for VerticalLine2D) between the lowest (or 0) and the highest value.</summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Quality
        Dim r As New Rectangle(MarginLeft, MarginTop, Width - MarginLeft - MarginRight, Height - MarginTop - MarginBottom)
        Using b As New SolidBrush(TitleColor), f As New StringFormat With {.Alignment = StringAlignment.Center}
            g.DrawString(Title, TitleFont, b, New RectangleF(r.X, r.Y, r.Width, TitleFont.Height), f)
        End Using
        Dim basso As Integer = r.Bottom
        If ShowLegend AndAlso SeriesLegend IsNot Nothing Then
            basso -= LegendFont.Height + 4
            Dim x As Integer = r.X
            For k As Integer = 0 To SeriesLegend.Length - 1
                g.FillRectangle(Pennello(k), x, basso + 2, LegendFont.Height - 2, LegendFont.Height - 2)
                Using b As New SolidBrush(LegendColor)
                    g.DrawString(SeriesLegend(k), LegendFont, b, x + LegendFont.Height, basso)
                End Using
                x += LegendFont.Height + CInt(g.MeasureString(SeriesLegend(k), LegendFont).Width) + 10
            Next
        End If
        Dim plot As New Rectangle(r.X + 70, r.Y + TitleFont.Height + 10, r.Width - 80, basso - r.Y - TitleFont.Height - 20 - XAxisValuesFont.Height)
        If Series Is Nothing OrElse plot.Width < 10 OrElse plot.Height < 10 Then Return
        Dim n As Integer = 0, minimo As Double = 0, massimo As Double = 0
        For Each s As ArrayList In Series
            If s Is Nothing Then Continue For
            n = Math.Max(n, s.Count)
            For Each v As Object In s
                minimo = Math.Min(minimo, CDbl(v))
                massimo = Math.Max(massimo, CDbl(v))
            Next
        Next
        If massimo = minimo Then massimo = minimo + 1
        Dim fy = Function(v As Double) CSng(plot.Bottom - (v - minimo) / (massimo - minimo) * plot.Height)
        Using assi As New Pen(YAxisColor), testo As New SolidBrush(YAxisColor)
            g.DrawLine(assi, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(assi, plot.Left, fy(0), plot.Right, fy(0))
            For k As Integer = 0 To 4
                Dim v As Double = minimo + (massimo - minimo) * k / 4
                g.DrawString(v.ToString(YAxisNumericFormat), YAxisValuesFont, testo, r.X, fy(v) - YAxisValuesFont.Height \ 2)
            Next
        End Using
        If n = 0 Then Return
        Dim passo As Single = CSng(plot.Width / n)
        If ShowXAxis AndAlso ItemsLegend IsNot Nothing Then
            Using testo As New SolidBrush(XAxisColor), centro As New StringFormat With {.Alignment = StringAlignment.Center}
                For i As Integer = 0 To Math.Min(n, ItemsLegend.Length) - 1
                    g.DrawString(ItemsLegend(i), XAxisValuesFont, testo, plot.Left + passo * i + passo / 2, plot.Bottom + 2, centro)
                Next
            End Using
        End If
        Dim w As Single = passo * 0.8F / Series.Length
        For k As Integer = 0 To Series.Length - 1
            If Series(k) Is Nothing Then Continue For
            Dim prec As PointF
            For i As Integer = 0 To Series(k).Count - 1
                Dim v As Double = CDbl(Series(k)(i))
                Dim pt As New PointF(plot.Left + passo * i + passo / 2, fy(v))
                If Style = STYLE2D3D.VerticalLine2D Then
                    If i > 0 Then g.DrawLine(Penna(k), prec, pt)
                Else
                    pt.X = plot.Left + passo * i + passo * 0.1F + w * k
                    g.FillRectangle(Pennello(k), pt.X, Math.Min(fy(v), fy(0)), w, Math.Abs(fy(v) - fy(0)))
                End If
                prec = pt
                If ShowValues Then
                    Using b As New SolidBrush(ValuesColor)
                        g.DrawString(v.ToString(ValuesFormat), ValuesFont, b, pt.X, pt.Y - ValuesFont.Height)
                    End Using
                End If
            Next
        Next
    End Sub
End Class

''' <summary>Builds the series value by value: AddValue adds to the current series, NewSerie starts the
''' next one, ApplyTo hands them to a chart.</summary>
Public Class SeriesFactory
    Private ReadOnly Serie As New List(Of ArrayList) From {New ArrayList}

    Public Sub Reset()
        Serie.Clear()
        Serie.Add(New ArrayList)
    End Sub

    Public Sub AddValue(value As Double)
        Serie(Serie.Count - 1).Add(value)
    End Sub

    Public Sub NewSerie()
        Serie.Add(New ArrayList)
    End Sub

    Public Sub ApplyTo(graph As Super2d3dGraph)
        graph.Series = Serie.ToArray()
        graph.RefreshChart()
    End Sub
End Class
