Namespace Global.BELMEVEL.DAL
    ''' <summary>
    ''' The row type of the close-period effects details the duty-payable-to-central-excise report
    ''' binds its binding source to (the designer names only the type).
    ''' </summary>
    Public Class belmevelClosePeriodEffectsDetails
    End Class
End Namespace
