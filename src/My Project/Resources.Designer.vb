Namespace My.Resources

    ''' <summary>
    ''' The images of the themes, read from "My Project/Resources.resx". Both are blank
    ''' placeholders.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Calendar_Dravobex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Animals_Duck_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Animals_Duck_icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Heart_2_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Heart_2_icon"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
