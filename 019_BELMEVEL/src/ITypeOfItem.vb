''' <summary>
''' Represents the type of an item. A type can be Jobwork or Open or any customized type.You can add a new item type by using Interface Type of view.
''' </summary>
''' <remarks></remarks>
Public Interface ITypeOfItem
    Inherits IBaseMasterEntity
#Region "Properties"
    ''' <summary>
    ''' A free-text name alongside the eTypeOfItem value below.
    ''' </summary>
    Property Name() As String
    Property Description() As String
    Property TypeOfItem() As eTypeOfItem
    ReadOnly Property RemoteID() As String
#End Region

#Region "View"
    ReadOnly Property View() As ITypeOfItemView
#End Region


#Region "Methods"
    ''' <summary>
    ''' SaveAs takes only a new name.
    ''' </summary>
    Sub SaveAs(ByVal newName As String)
#End Region

End Interface
Public Interface ITypeOfItemView
    Inherits IBaseMasterView

#Region "Methods"
    Function CreateTypeOfItem() As ITypeOfItem
#End Region

End Interface
