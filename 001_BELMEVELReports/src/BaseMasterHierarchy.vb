Namespace Global.BELMEVEL
    ''' <summary>
    ''' The tree of a master list (stock groups, account groups) by parent, that the stock and
    ''' group reports walk.
    ''' </summary>
    Public Class BaseMasterHierarchy
    End Class
End Namespace
