''' <summary>
''' View of child rows bound to an owner entity and its linking field name. Update takes an integer
''' ID, and the view also has bulk Delete and IsValid methods.
''' </summary>
Public Interface IBaseChildView
    Inherits IBaseView

    ReadOnly Property OwnerEntity() As IBaseEntity
    ReadOnly Property OwnerEntityFieldName() As String
    Sub Update(ByVal id As Integer)
    Sub Delete()
    Function IsValid() As Boolean

End Interface
