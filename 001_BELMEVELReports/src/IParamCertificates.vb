' Repeats the IParamAnnexure1 member list, except that ShowValue is named ShowVal, and adds
' certificate details: signer, designation, number, party name and address, and a TDSType, all
' Strings, plus a Date IssueDate.
Option Strict Off
Option Explicit On
#Region " ParamCertificates "
Public Interface IParamCertificates

    Inherits IDisplayOptions
    Property StockItemID() As Integer
    Property StockItemName() As String
    Property Period() As Integer
    Property ShowGoodsIn() As Boolean
    Property ShowGoodsOut() As Boolean
    Property ShowClosingBalance() As Boolean
    Property ShowVertical() As Boolean
    Property ShowQty() As Boolean
    Property ShowVal() As Boolean
    Property IsCompoundUnit() As Boolean
    Property ShowAverageDetails() As Boolean
    Property IsHighestAndLowestBalance() As Boolean
    Property SigningPerson() As String
    Property Designation() As String
    Property IssueDate() As Date
    Property CertificateNo() As String
    Property PartyName() As String
    Property TDSType() As String
    Property PartyAddress() As String

End Interface

#End Region
