' Options for a columnar register report on top of IDisplayOptions: a voucher by ID, ledger and
' groups as Strings, flags for the voucher, party, narration, quantity and rate columns, and
' String column-structure and voucher-type settings.
Option Strict Off
Option Explicit On
#Region "    IParamColumnarRegister     "
Public Interface IParamColumnarRegister

    Inherits IDisplayOptions
    Property VoucherID() As Integer
    Property LedgerID() As String
    Property GroupIDs() As String

    Property ShowVchType() As Boolean
    Property ShowVchNo() As Boolean
    Property ShowVchRef() As Boolean
    Property ShowPartyTaxRegNo() As Boolean
    Property ShowNarration() As Boolean
    Property ShowQty() As Boolean
    Property ShowRate() As Boolean
    Property ShowDetailed() As Boolean
    Property ShowColumnar() As Boolean
    Property ShowExtract() As Boolean
    Property IsGroupWise() As Boolean
    Property ColStructure() As String
    Property VchAbbr() As String
    Property VchTypeName() As String

End Interface

#End Region
