'------------------------------------------------------------------------------
' Strongly typed access to My/Resources.resx (the images FMENU's menu and buttons show).
'------------------------------------------------------------------------------
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("GESCADENZE.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property cab() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cab"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property repair() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("repair"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property propertiesORoptions() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("propertiesORoptions"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Ricerca() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Ricerca"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
