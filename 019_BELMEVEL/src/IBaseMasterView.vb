''' <summary>
''' Master views add lookup by RemoteID and out-of-date tracking on top of IBaseView.
''' </summary>
Public Interface IBaseMasterView
    Inherits IBaseView

#Region "Methods"

    ''' <summary>
    ''' RemoteID lookups use a String key, separate from the Integer primary key.
    ''' </summary>
    Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity
    Function GetDataRowByRemoteID(ByVal remoteID As String) As DataRow
    Function GetByDataRow(ByVal dr As DataRow) As IBaseEntity

    Function IsViewMarkedOutOfDate() As Boolean
    Sub MarkOutOfDate()
    Sub MarkViewCurrent()
    Sub Refresh()
    ''' <summary>
    ''' Per the template below, this calls Refresh only when IsViewMarkedOutOfDate returns True
    ''' and EnableLogicForRefreshIfMarkedOutOfDate allows it.
    ''' </summary>
    Sub RefreshIfMarkedOutOfDate()

#End Region

#Region "Properties"

    ''' <summary>
    ''' Flag to indicated that default logic should be enabled in RefreshIfMarkedOutOfDate.
    ''' </summary>
    ''' <value>True if the default logic is to be performed
    ''' in RefreshIfMarkedOutOfDate.</value>
    ''' <returns>True if the default logic is to be performed
    ''' in RefreshIfMarkedOutOfDate.</returns>
    ''' <remarks>This property grants the ability to override the refresh 
    ''' logic in RefreshIfMarkedAsOutOfDate(). When defining a class to extend
    ''' this interface it is recomended that the following template be used:
    ''' <example language="VB.NET">
    '''     Sub RefreshIfMarkedOutOfDate() Implements IBaseMasterView.RefreshIfMarkedOutOfDate
    '''         Const OVERRIDE_ALLOWED As Boolean = True
    '''         Const OVERRIDE_FORBIDEN As Boolean = False
    '''         If MyBase.IsViewMarkedOutOfDate Then
    '''             If OVERRIDE_ALLOWED Then
    '''                 MyBase.Refresh()
    '''             End If
    '''         End If
    '''     End Sub
    ''' </example>       
    ''' </remarks>
    Property EnableLogicForRefreshIfMarkedOutOfDate() As Boolean

#End Region

End Interface
