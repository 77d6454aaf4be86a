''' <summary>What a user does to a master record (checked by BaseMasterEntity.CheckPermission).</summary>
Public Enum UserAction As Integer
    Save = 0
    Delete = 1
End Enum
