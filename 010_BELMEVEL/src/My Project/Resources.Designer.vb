Namespace My.Resources
    ''' <summary>
    ''' The program's own images (status bar, start screen, setup assistant), read from the
    ''' embedded BELMEVEL.Resources.resources (My Project\Resources.resx).
    ''' </summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("BELMEVEL.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Private Function Image(ByVal name As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(name), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property Background5() As Global.System.Drawing.Bitmap
            Get
                Return Image("Background5")
            End Get
        End Property

        Friend ReadOnly Property bgGradient() As Global.System.Drawing.Bitmap
            Get
                Return Image("bgGradient")
            End Get
        End Property

        Friend ReadOnly Property Connection() As Global.System.Drawing.Bitmap
            Get
                Return Image("Connection")
            End Get
        End Property

        Friend ReadOnly Property Menu24_Page_Error() As Global.System.Drawing.Bitmap
            Get
                Return Image("Menu24_Page_Error")
            End Get
        End Property

        Friend ReadOnly Property NoConnection() As Global.System.Drawing.Bitmap
            Get
                Return Image("NoConnection")
            End Get
        End Property

        Friend ReadOnly Property TPPmini() As Global.System.Drawing.Bitmap
            Get
                Return Image("TPPmini")
            End Get
        End Property
    End Module
End Namespace
