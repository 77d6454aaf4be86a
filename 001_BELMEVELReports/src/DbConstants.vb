''' <summary>
''' Table and column names the report dialogs bind their lists to.
''' </summary>
Public NotInheritable Class DbConstants
    ''' <summary>The choices of how stock item names appear (BaseForm.GetDeviceDataSet).</summary>
    Public Const APP_CONFIG_APPEARANCE_TABLE As String = "AppearanceOfNames"
    Public Const ROW_ID As String = "RowID"
    Public Const ROW_NAME As String = "Name"
    ''' <summary>Columns of the [Group] table.</summary>
    Public Const GRP_ID As String = "GroupID"
    Public Const GROUP_NAME As String = "Name"
End Class
