''' <summary>
''' Pieces of the SQL the report dialogs put together to fill their group and ledger lists
''' (Group_Name, Ledger_Name columns over the [Group] and LEDGER tables).
''' </summary>
Public NotInheritable Class SQLString
    ''' <summary>Groups directly under the group whose name follows.</summary>
    Public Const SelectGroup As String = "SELECT g.Name AS Group_Name FROM [Group] g INNER JOIN [Group] p ON g.ParentID = p.GroupID WHERE p.Name = "
    Public Const UNION As String = " UNION "
    ''' <summary>Ledgers with their group; a WhereLikeGroup condition follows.</summary>
    Public Const SelectLedger As String = "SELECT l.Name AS Ledger_Name FROM LEDGER l INNER JOIN [Group] g ON l.ParentID = g.GroupID WHERE "
    Public Const WhereLikeGroup As String = " g.Name LIKE "
    Public Const OrderBy As String = " ORDER BY "
    Public Const FN_LEDGERNAME As String = "Ledger_Name"
End Class
