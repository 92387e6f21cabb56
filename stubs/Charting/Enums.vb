' Stand-in for System.Windows.Forms.DataVisualization.Charting: the enumerations the forms set.
Namespace System.Windows.Forms.DataVisualization.Charting
    Public Enum SeriesChartType
        Column
        FastLine
        Spline
        Doughnut
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Solid
    End Enum

    Public Enum GradientStyle
        None
        TopBottom
    End Enum

    Public Enum BorderSkinStyle
        None
        Emboss
    End Enum

    <Flags>
    Public Enum LabelAutoFitStyles
        IncreaseFont = 1
        DecreaseFont = 2
        StaggeredLabels = 4
        LabelsAngleStep30 = 8
        ''' <summary>
        ''' WordWrap is 16 here; in the real library 16 is LabelsAngleStep45 and WordWrap is 64.
        ''' </summary>
        WordWrap = 16
    End Enum

    Public Enum ChartColorPalette
        None
        Pastel
    End Enum

    Public Enum AntiAliasingStyles
        All
    End Enum

    Public Enum TextAntiAliasingQuality
        High
    End Enum

    Public Enum LightStyle
        Realistic
    End Enum

    Public Enum ChartValueType
        [Double]
    End Enum

    Public Enum LegendStyle
        Row
    End Enum
End Namespace
