''' <summary>
''' Export shipping details shared by voucher types. AR3A number and date belong to excise
''' manufacturing.
''' </summary>
Public Interface IExportDetails

#Region "Properties"

    Property ExMfg_AR3ANo() As String
    Property ExMfg_AR3ADate() As Date
    Property DestinationCountry() As String
    Property PlaceOfReceipt() As String
    Property PortOfLoading() As String
    Property PortOfDischarge() As String
    Property ShipVesselNo() As String

#End Region

End Interface

''' <summary>
''' Adds the bank, proof-of-export and shipment dates used by general vouchers.
''' </summary>
Public Interface IGeneralVoucherExportDetails
    Inherits IExportDetails

#Region "Properties"

    Property ExMfg_BankName() As String
    Property ExMfg_ProofOfExportDate() As Date
    Property ExMfg_ShipmentDate() As Date

#End Region

End Interface
