''' <summary>
''' Child view of the IAliasLCMaster rows that belong to one owner entity.
''' </summary>
Public Interface IAliasLCMasterView
    Inherits IBaseChildView
End Interface
