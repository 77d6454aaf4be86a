' Disposable IBaseDialog contract with SetData and ParamServiceTaxOpeningBillDetails as
' Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IServiceTaxOpeningBillDetails
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamServiceTaxOpeningBillDetails

End Interface
