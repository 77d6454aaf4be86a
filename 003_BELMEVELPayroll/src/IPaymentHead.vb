' Contract for a payment head master: name, abbreviation, print name, a tax value with its sign,
' and blocked, payslip and taxable flags. LedgerID and IsSystemDefined are read-only, so callers
' cannot set them through this interface. SaveAs copies the head under a new name.
Imports System.ComponentModel
Imports System.Data.OleDb

Imports BELMEVEL.BaseMasterEntity

Public Interface IPaymentHead
    Inherits IBaseMasterEntity


#Region " Properties "

    ReadOnly Property LedgerID() As Integer
    Property Name() As String

    ReadOnly Property RemoteID() As String

#Region "Abbreviations"
    Property Abbreviation() As String
#End Region
    Property PrintName() As String

#Region "Tax offer"
    Property Tax() As Decimal
    Property TaxSign() As Enums.eTaxSign
#End Region
    Property IsBlocked() As Boolean

    ReadOnly Property IsSystemDefined() As Boolean
    Property PrintInPaySlip() As Boolean
    Property Taxable() As Boolean

    ReadOnly Property View() As IPaymentHeadView

#End Region


#Region " Methods "

    Sub SaveAs(ByVal newName As String)

#End Region

End Interface
