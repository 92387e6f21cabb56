' Stand-in for System.Windows.Forms.DataVisualization.Charting: the chart's parts (areas, axes, series,
' points, legends, titles) and their collections, holding what the forms set and read back.
Imports System.Collections.ObjectModel
Imports System.Drawing

Namespace System.Windows.Forms.DataVisualization.Charting
    ''' <summary>Tells every chart that its series, points, legends or titles changed, so that it draws again.</summary>
    Friend Module Modifiche
        ''' <summary>
        ''' Only inserting into or clearing a collection raises this; setting a property such as a
        ''' series' Color or a title's Text does not, so the change shows only when the chart
        ''' repaints for another reason, whereas the library redraws on such changes.
        ''' </summary>
        Friend Event Cambiato()

        Friend Sub Notifica()
            RaiseEvent Cambiato()
        End Sub
    End Module

    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>A collection of chart parts; a change to it makes every chart draw again.</summary>
    Public Class ChartElementCollection(Of T)
        Inherits Collection(Of T)

        ''' <summary>
        ''' Replacing or removing an element (SetItem, RemoveItem) is not overridden, so neither
        ''' triggers a redraw, unlike the library.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Modifiche.Notifica()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Modifiche.Notifica()
        End Sub
    End Class

    ''' <summary>A collection of named parts, reached by index or by name.</summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits ChartElementCollection(Of T)

        ''' <summary>
        ''' Names are not checked on insert, so duplicates are allowed and this returns the first
        ''' match, whereas the library rejects a duplicate name.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each e As T In Me
                    If e.Name = name Then Return e
                Next
                Throw New ArgumentException("No chart element named '" & name & "'.")
            End Get
        End Property
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)
    End Class

    Public Class LegendCollection
        Inherits ChartNamedElementCollection(Of Legend)
    End Class

    Public Class TitleCollection
        Inherits ChartNamedElementCollection(Of Title)
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property CursorX As New Cursor
        Public ReadOnly Property CursorY As New Cursor
        Public Property BackColor As Color = Color.Empty
        Public Property BackSecondaryColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderColor As Color = Color.Black
        Public Property BorderDashStyle As ChartDashStyle
        Public Property ShadowColor As Color
    End Class

    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
        Public Property Inclination As Integer = 30
        Public Property IsClustered As Boolean
        Public Property IsRightAngleAxes As Boolean = True
        Public Property Perspective As Integer
        Public Property Rotation As Integer = 30
        Public Property WallWidth As Integer
        Public Property LightStyle As LightStyle
    End Class

    Public Class Axis
        Public Property Interval As Double
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public Property LineColor As Color = Color.Black
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property ScrollBar As New AxisScrollBar
        Public Property IsMarginVisible As Boolean = True
    End Class

    Public Class LabelStyle
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class AxisScrollBar
        Public Property LineColor As Color
        Public Property Size As Double = 14
    End Class

    ''' <summary>
    ''' Cursor settings are only stored; this stub offers no user selection or zoom.
    ''' </summary>
    Public Class Cursor
        Public Property IsUserEnabled As Boolean
        Public Property IsUserSelectionEnabled As Boolean
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public ReadOnly Property Points As New DataPointCollection
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property Color As Color = Color.Empty
        Public Property BorderColor As Color
        Public Property ShadowColor As Color
        Public Property Palette As ChartColorPalette
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        Public Property IsValueShownAsLabel As Boolean
        Public Property IsVisibleInLegend As Boolean = True
        Public Property IsXValueIndexed As Boolean
        ''' <summary>
        ''' CustomProperties and the Item attributes are kept apart here; in the library both read
        ''' and write the same custom properties.
        ''' </summary>
        Public Property CustomProperties As String = ""
        Private ReadOnly Attributi As New Dictionary(Of String, String)

        ''' <summary>A named drawing attribute of the series (e.g. "DoughnutRadius"); "" when not set.</summary>
        Public Property Item(name As String) As String
            Get
                Dim v As String = ""
                Attributi.TryGetValue(name, v)
                Return v
            End Get
            Set(value As String)
                Attributi(name) = value
            End Set
        End Property
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
        Public Property AxisLabel As String = ""

        Public Sub New()
        End Sub

        Public Sub New(xValue As Double, yValue As Double)
            Me.XValue = xValue
            YValues = {yValue}
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits ChartElementCollection(Of DataPoint)

        ''' <summary>Adds a point with this Y value; its X is its position (1, 2, ...). Returns its index.</summary>
        Public Function AddY(yValue As Double) As Integer
            Add(New DataPoint(Count + 1, yValue))
            Return Count - 1
        End Function

        ''' <summary>Replaces the points with one per X value: numbers become XValue, anything else AxisLabel.
        ''' Each yValues list gives the point's Y values in turn.</summary>
        Public Sub DataBindXY(xValue As IEnumerable, ParamArray yValues As IEnumerable())
            Clear()
            For Each x As Object In xValue
                Dim p As New DataPoint
                If TypeOf x Is String OrElse x Is Nothing Then
                    p.AxisLabel = CStr(x)
                    p.XValue = Count + 1
                Else
                    p.XValue = CDbl(x)
                End If
                Add(p)
            Next
            For Each p As DataPoint In Me
                ReDim p.YValues(Math.Max(0, yValues.Length - 1))
            Next
            For j As Integer = 0 To yValues.Length - 1
                Dim i As Integer = 0
                For Each y As Object In yValues(j)
                    If i >= Count Then Exit For
                    Item(i).YValues(j) = CDbl(y)
                    i += 1
                Next
            Next
        End Sub
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Enabled As Boolean = True
        Public Property BackColor As Color = Color.Empty
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
        Public Property IsTextAutoFit As Boolean = True
        Public Property LegendStyle As LegendStyle
        Public ReadOnly Property Position As New ElementPosition
        Public ReadOnly Property CustomItems As New LegendItemsCollection
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle
        Public Property ShadowOffset As Integer
    End Class

    ''' <summary>Place and size in percent of the chart.</summary>
    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public Class LegendItemsCollection
        Inherits Collection(Of LegendItem)
    End Class

    Public Class LegendItem
        Public Property Name As String = ""
        Public Property Color As Color = Color.Empty
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
        Public Property ForeColor As Color = Color.Black
        Public Property Alignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property ShadowColor As Color
        Public Property ShadowOffset As Integer
    End Class

    Public Class BorderSkin
        Public Property SkinStyle As BorderSkinStyle
    End Class
End Namespace
