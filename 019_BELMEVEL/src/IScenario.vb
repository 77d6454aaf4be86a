''' <summary>
''' A scenario master. Its voucher-type rows record, for each voucher type, whether it is included.
''' </summary>
Public Interface IScenario
    Inherits IBaseMasterEntity

#Region "Properties"
    Property ScenarioName() As String
    Property UseActuals() As Boolean
    Property ExcludeForex() As Boolean
    Property ExcludeTracking() As Boolean
    ReadOnly Property RemoteID() As String
#End Region

#Region "Views"
    ReadOnly Property View() As IScenarioView
#End Region

#Region "Methods"
    Sub SaveAs(ByVal newName As String)
    ''' <summary>Saves the header: the name and the Include All, Exclude All and Scenario Tracking checks.</summary>
    Overloads Sub Save(ByVal newName As String, ByVal includeAll As Boolean, ByVal excludeAll As Boolean, ByVal tracking As Boolean)
    ''' <summary>Saves a copy of scenario sourceID under newName as a new record.</summary>
    Overloads Sub Save(ByVal newName As String, ByVal sourceID As Integer)
#End Region

#Region "Create AliasRows"
    ''' <summary>
    ''' Rows made here are listed through ScenariosVoucherTypeLists.
    ''' </summary>
    Function CreateScenariosVoucherType() As IScenariosVoucherType

#End Region

#Region "Alias Views"
    ReadOnly Property ScenariosVoucherTypeLists() As IScenariosVoucherTypeView
#End Region

    Property ID() As Integer
    Property logicalID() As String
End Interface

Public Interface IScenarioView
    Inherits IBaseMasterView
    Function CreateScenario() As IScenario
End Interface
