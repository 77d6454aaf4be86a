''' <summary>
''' Child view of the IVoucherClassGroup rows that belong to one owner entity.
''' </summary>
Public Interface IVoucherClassGroupView
    Inherits IBaseChildView
    ''' <summary>Names of the view's columns, as the entities read and set their cells by them.</summary>
    ReadOnly Property ClassGroupID() As String
    ReadOnly Property Include() As String
    ''' <summary>The entity the rows belong to.</summary>
    ReadOnly Property Owner() As IBaseEntity
End Interface
