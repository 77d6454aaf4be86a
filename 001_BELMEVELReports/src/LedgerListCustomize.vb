''' <summary>
''' ICustomize of a report window opened from the menu (not drilled, in the base currency):
''' its group list holds the groups, its bank list the ledgers under the bank group.
''' </summary>
Public Class LedgerListCustomize
    Implements ICustomize

    Private ReadOnly windowID As String

    Public Sub New(ByVal windowID As String)
        Me.windowID = windowID
    End Sub

    Public ReadOnly Property IsDrilledOrForeignCurrency As Boolean Implements ICustomize.IsDrilledOrForeignCurrency
        Get
            Return False
        End Get
    End Property

    Public Sub FillLedgerGroups(ByVal combo As ComboBox) Implements ICustomize.FillLedgerGroups
        Common.BELMEVEL_Combo(combo, "SELECT Name AS Group_Name FROM [Group] ORDER BY Name", "Group_Name")
    End Sub

    Public Sub FillBankLedger(ByVal combo As ComboBox) Implements ICustomize.FillBankLedger
        Common.BELMEVEL_Combo(combo, SQLString.SelectLedger & SQLString.WhereLikeGroup & SQL.DoubleQ(SQL.Group.BANK) & SQLString.OrderBy & SQL.DoubleQ(SQLString.FN_LEDGERNAME), "Ledger_Name")
    End Sub
End Class
