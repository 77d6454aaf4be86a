Namespace Global.BELMEVEL.Common
    ''' <summary>Definitions the voucher screens share.</summary>
    Public Class Defination
        ''' <summary>The master list a look-up combo shows.</summary>
        Public Enum enumLookUp
            acc
            Project
            Currency
            ProductCategory
        End Enum
    End Class
End Namespace
