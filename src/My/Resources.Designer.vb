Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ActivityIndicator.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property light_bulb_white() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("light_bulb_white", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property settings_work_tool_white() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings_work_tool_white", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_line_form_white() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_line_form_white", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AI_New_Round_Logo2_128() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AI_New_Round_Logo2_128", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AI_New_Round_Logo2_1281() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AI_New_Round_Logo2_1281", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property screenshot() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("screenshot", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RectanglePurple() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RectanglePurple", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RectangleGray() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RectangleGray", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IconSet2Inactive() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IconSet2Inactive", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IconSet2Active() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IconSet2Active", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Logo_new() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Logo_new", resourceCulture), System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
