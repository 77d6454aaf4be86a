' A class within a voucher type: its name and Boolean flags for interest, forex, gain/loss, VAT,
' job-costing and FBT use. It has two child lists, groups and ledgers, each with a Create method
' and a view, and Contains takes a class name.
Imports System

Public Interface IVoucherClass
    Inherits IBaseChildEntity
    Property ClassName() As String
    Property InterestAccounting() As Boolean
    Property AmountAsCompoundInterest() As Boolean
    Property UseClassForForexAdjustments() As Boolean
    Property UseForGainLoss() As Boolean
    Property UseClassForVatAdjustment() As Boolean
    Property UseForJobCostingConsumption() As Boolean
    Property UseForFBT() As Boolean
    Property GroupList() As IVoucherClassGroup
    ReadOnly Property View() As IVoucherClassView
    Function Contains(ByVal ClassName As String) As Boolean
    Function CreateClassGroup() As IVoucherClassGroup
    Function CreateClassLedger() As IVoucherClassLedger
    ReadOnly Property ClassGroup() As IVoucherClassGroupView
    ReadOnly Property ClassLedger() As IVoucherClassLedgerView
End Interface
