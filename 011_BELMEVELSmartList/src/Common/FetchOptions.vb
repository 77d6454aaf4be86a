Namespace Global.BELMEVEL.Common
    ''' <summary>
    ''' How fetched data is shown: the font of the data grids.
    ''' </summary>
    Public Class FetchOptions
        Public Property DefaultFont As Font = Control.DefaultFont
    End Class
End Namespace
