'------------------------------------------------------------------------------
' Strongly typed access to My/Resources.resx (the images the forms' buttons show).
'------------------------------------------------------------------------------
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("EvtaVan.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property download16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("download16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property configure() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("configure"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_home() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_home"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ricerca() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ricerca"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ricerca1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ricerca1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property up() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("up"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property down() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("down"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _3DSpine() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_3DSpine"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property linechart() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("linechart"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BarChart3d() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BarChart3d"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BarPie() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BarPie"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Filter2HS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Filter2HS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property barramenu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("barramenu"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FINE() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FINE"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property registra() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("registra"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancella() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cancella"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Nuovo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Nuovo"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
