''' <summary>
''' Child view of the ILCIndentInformation rows that belong to one owner entity.
''' </summary>
Public Interface ILCIndentInformationView
    Inherits IBaseChildView
    ''' <summary>A new ILCIndentInformation row of the view.</summary>
    Function GetNewEntity() As IBaseEntity
End Interface
