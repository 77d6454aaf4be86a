''' <summary>
''' Form reachable only within its assembly, whose empty body adds nothing to what it inherits from
''' frmVoucherBase.
''' </summary>
Friend Class frmAdditionalCostOfPurchaseOld
    Inherits frmVoucherBase


     
End Class
