Namespace Global.Microsoft.VisualBasic
    ''' <summary>
    ''' The image lists the smart-list windows' toolbars share.
    ''' </summary>
    Public Module GlobalImageList
        Public ReadOnly Property ImageList_smart As New ImageList With {.ImageSize = New Size(16, 16), .ColorDepth = ColorDepth.Depth32Bit}
    End Module
End Namespace
