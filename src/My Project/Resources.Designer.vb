Namespace My.Resources

    ''' <summary>
    ''' The project's resources (My Project\Resources.resx): the banner picture of the main window.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("valreno.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property top() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("top"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module

End Namespace
