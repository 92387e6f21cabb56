' Stand-in for the Super2d3dGraph chart control: its enumerations, with every member name the forms'
' designers use (each designer names the same settings in its own way).
Public Enum STYLE2D3D
    BarVerticalMultipleSuper3d
    BarHorizontalMultipleSuper3d
    VerticalBar2D
    VerticalLine2D
    A2D
    A2D3D_STACKED_100
    BAR3D
    STYLE_BUBBLES_SIMPLE
End Enum

Public Enum STYLEBACKGROUND
    None
    Empty
    SINGLECOLOR
    BACKGROUND_DEFAULT
End Enum

Public Enum LANGUAGE
    Italian
    English
    LANGUAGE_ENG
End Enum

Public Enum CALCULATION
    None
    [Default]
    SUBTOTAL
    CALCULATION_NO
End Enum

Public Enum STYLEALIGNMENT
    Left
    Far
    ALIGNMENT_TOP
    ALIGNMENT_BOTTOM_LEFT
End Enum

Public Enum STYLEPOINT
    Big
    Empty
    ELLIPSE
    POINT_SQUARE
End Enum

Public Enum STYLECAPTIONLOCATION
    OutRight
    InCenter
    TopCenter
    Center
    IN_OUTSIDE
    Below
    CAPTION_LOCATION_TOP
End Enum

Public Enum STYLECAPTION
    SingleValue
    Absolute
    SHOW_VALUE
    CAPTION_NO
End Enum

Public Enum STYLEWALLBACKGROUND
    GradientByValue
    Gradient
    WALLS_BACKGROUND_LINEAR_GRADIENT
End Enum

Public Enum STYLEWALLS
    None
    Linear
    A2D
    WALLS_NONE
End Enum

Public Enum SCALEMODE
    AUTOMATICo
    Automatic
    AUTOSCALE
    SCALEMODE_FORCE_MINMAX
End Enum

Public Enum STYLEYAXISLOCATION
    Left
    LeftCentered
    yAxisAutomatic
    YAXIS_LEFT
End Enum
