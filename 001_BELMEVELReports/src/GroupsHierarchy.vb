Namespace Global.BELMEVEL
    ''' <summary>
    ''' The tree of account groups by parent.
    ''' </summary>
    Public Class GroupsHierarchy
        Inherits BaseMasterHierarchy
    End Class
End Namespace
