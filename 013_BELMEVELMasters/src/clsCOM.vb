''' <summary>
''' Company lookups and questions of the older screens (objCOM): the account group tree of the
''' auto-ledger screen and a yes/no question.
''' </summary>
Public Class clsCOM

    ''' <summary>
    ''' The account groups (all of them for 0, else those directly under groupID) as table "V": Select
    ''' (the tick, 0), Group_ID, Group_ParentID (0 at the top) and Name.
    ''' </summary>
    Public Function SP_GetGroupLedgerInfo(ByVal groupID As Integer) As DataSet
        Dim table As DataTable = New DBMisc().GetDataTableSQL("SELECT 0 AS [Select], GroupID AS Group_ID, ISNULL(ParentID, 0) AS Group_ParentID, Name FROM [Group] WHERE @p0 = 0 OR ParentID = @p0 ORDER BY Name", groupID)
        table.TableName = "V"
        Dim ds As New DataSet
        ds.Tables.Add(table)
        Return ds
    End Function

    ''' <summary>Asks prompt as a yes/no question over owner; True when the user answers Yes.</summary>
    Public Function MsgBox1(ByVal prompt As String, ByVal title As String, ByVal owner As IWin32Window) As Boolean
        Return MessageBox.Show(owner, prompt, title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
    End Function
End Class
