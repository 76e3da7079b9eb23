Namespace My.Resources
    ''' <summary>
    ''' The program's images, read from My Project\Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("IRISToolbox.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property ASec_white_BIG_with_trademark() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ASec_white_BIG_with_trademark"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Blue_banner_for_Honeywell_Toolbox() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Blue_banner_for_Honeywell_Toolbox"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Blue_banner_for_IRIS_Toolbox_hex004c93() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Blue_banner_for_IRIS_Toolbox_hex004c93"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Honeywell_Logo_RGB_Wht() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Honeywell_Logo_RGB_Wht"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IRIS_ToolBox_white() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IRIS_ToolBox_white"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
