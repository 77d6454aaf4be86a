''' <summary>
''' Export shipping details shared by voucher types. AR3A number and date belong to excise
''' manufacturing.
''' </summary>
Public Interface IExportDetails

#Region "Properties"

    ''' <summary>
    ''' Each date member is a plain non-nullable Date, so an unset date reads as the Date default
    ''' rather than Nothing, and callers need their own test for a date that was never entered.
    ''' </summary>
    Property ExMfg_AR3ANo() As String
    Property ExMfg_AR3ADate() As Date
    ''' <summary>
    ''' The place and port members are free-text strings, and the interface sets no format or
    ''' validation on them.
    ''' </summary>
    Property DestinationCountry() As String
    Property PlaceOfReceipt() As String
    Property PortOfLoading() As String
    Property PortOfDischarge() As String
    Property ShipVesselNo() As String

#End Region

    ''' <summary>
    ''' ARE1, ARE2, ARE3 and ARE2C each come as a number and date pair, so keep the two members
    ''' together when adding another form.
    ''' </summary>
    Property ExMfg_ARE1No() As String
    Property ExMfg_ARE1Date() As Date
    Property ExMfg_ARE2No() As String
    Property ExMfg_ARE2Date() As Date
    Property ExMfg_ARE3No() As String
    Property ExMfg_ARE3Date() As Date
    Property ExMfg_ARE2CNo() As String
    Property ExMfg_ARE2CDate() As Date
    Property ExMfg_NotificationNo() As String
    Property ExMfg_NotificationDate() As Date
    Property ExMfg_RebateDisclaimerParty() As String
    Property ExMfg_BLAWBNo() As String
    Property ExMfg_BLAWBDate() As Date
    ''' <summary>
    ''' This date pairs with ShipVesselNo above, which has no ExMfg_ prefix.
    ''' </summary>
    Property ExMfg_ShipVesselDate() As Date
    Property ExMfg_BankName() As String
    Property ExMfg_ProofOfExportDate() As Date
    Property ExMfg_ShipmentDate() As Date
    Property ExMfg_CT3Date() As Date
    Property ExMfg_CT3No() As String
    Property ExMfg_InsurancePolicyNo() As String
    Property ExMfg_PartyBondDate() As Date
    Property ExMfg_PartyBondNo() As String
End Interface

''' <summary>
''' Adds the bank, proof-of-export and shipment dates used by general vouchers.
''' </summary>
Public Interface IGeneralVoucherExportDetails
    Inherits IExportDetails

#Region "Properties"

    ''' <summary>
    ''' These three repeat names already declared in IExportDetails, so they shadow the inherited
    ''' members. An implementing class must satisfy both sets, usually with one property that lists
    ''' both in its Implements clause.
    ''' </summary>
    Property ExMfg_BankName() As String
    Property ExMfg_ProofOfExportDate() As Date
    Property ExMfg_ShipmentDate() As Date

#End Region

End Interface
