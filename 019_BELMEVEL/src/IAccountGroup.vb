''' <summary>
''' Describes an account group master record: its name, nature, and reporting and tracking flags. It
''' can have a parent group of the same type, and its alias rows are created with CreateAliasRow and
''' read back through the Alias view.
''' </summary>
Public Interface IAccountGroup
    Inherits IBaseMasterEntity

    Property GroupName() As String
    ''' <summary>
    ''' IsPrimary is read-only, unlike the other flags here, so it cannot be assigned through this
    ''' interface.
    ''' </summary>
    ReadOnly Property IsPrimary() As Boolean
    Property Nature() As eNature
    Property PositionIndex() As Integer
    Property AffectsGrossProfit() As Boolean
    Property IsSubLedger() As Boolean
    Property GroupIsCalculable() As Boolean
    Property IsDeemedPositive() As Boolean
    Property AdditionalAllocationType() As eMethodOfAllocation
    Property NetBalancesForReporting() As Boolean
    Property AffectsStock() As Boolean
    Property IsCostCentresOn() As Boolean
    Property IsRevenue() As Boolean
    Property IsAddable() As Boolean
    Property IsBillWiseOn() As Boolean
    Property IsCondensed() As Boolean
    Property TrackNegativeBalances() As Boolean
    ReadOnly Property RemoteID() As String
    Property IsEECParty() As Boolean

    ReadOnly Property View() As IAccountGroupView
    Function CreateAliasRow() As IAliasAccountGroup
    ReadOnly Property [Alias]() As IAliasAccountGroupView
    ''' <summary>
    ''' ParentGroup has the same interface type, which lets one group sit under another.
    ''' </summary>
    Property ParentGroup() As IAccountGroup
    ''' <summary>
    ''' SaveAs takes a new name, alongside the parameterless Save inherited from IBaseMasterEntity.
    ''' </summary>
    Overloads Sub SaveAs(ByVal newName As String)


End Interface
