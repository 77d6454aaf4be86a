''' <summary>
''' Master view over account groups that also creates new IAccountGroup instances.
''' </summary>
Public Interface IAccountGroupView
    Inherits IBaseMasterView

    Function CreateGroup() As IAccountGroup

End Interface
