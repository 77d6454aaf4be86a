' One permission entry: for a user group and a MultiUserSecurity window, whether it may create,
' delete, read and update.
#Region "Multi-User Security Group"
Public Structure MultiUserSecurityItem
    Public Property UserGroupID() As Integer 'lngUserGroupID
    Public Property Window() As MultiUserSecurity 'lngSecurityID
    Public Property AllowCreate() As Boolean 'bytCreate
    Public Property AllowDelete() As Boolean 'bytDelete
    Public Property AllowRead() As Boolean 'bytRead
    Public Property AllowUpdate() As Boolean 'bytUpdate
End Structure

#End Region
