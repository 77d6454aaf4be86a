' Options for a form report: the TDS and party ledgers by ID, challan cut-off and form dates,
' certificate number, place, copy type and window ID.
Option Strict Off
Option Explicit On

#Region "IParamForm16A"
Public Interface IParamForm16A
    Inherits IDisplayOptions

    Property TDSLedgerID() As Integer
    Property ChallanDateTill() As Date
    Property CertificateNo() As String
    Property Place() As String
    Property WindowID() As String
    Property DateofForm16A() As Date
    Property PartyLedgerID() As Integer
    Property TypeOfCopy() As String

End Interface

#End Region
