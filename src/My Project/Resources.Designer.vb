Namespace My.Resources

    ''' <summary>
    ''' The program's pictures, read from "My Project/Resources.resx".
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' The globe beside the language picker (a blank placeholder picture).
        ''' </summary>
        Friend ReadOnly Property Earth() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Earth"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
