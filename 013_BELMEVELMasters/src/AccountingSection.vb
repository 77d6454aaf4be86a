Namespace Global.BELMEVEL.UI.Controls
    ''' <summary>The part of the books a date box is entered for.</summary>
    Public Enum AccountingSection
        Masters
        Transactions
        Reports
    End Enum
End Namespace
