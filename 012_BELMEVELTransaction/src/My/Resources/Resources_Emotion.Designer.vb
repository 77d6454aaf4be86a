Namespace My.Resources
    ''' <summary>
    ''' The attachment screens' pictures (resources "BELMEVEL.Transaction.Resources_Emotion").
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources_Emotion

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("BELMEVEL.Transaction.Resources_Emotion", GetType(Resources_Emotion).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property discuss_help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("discuss_help"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Attachment() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Attachment"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
