Imports BELMEVEL.Transaction.Common

Public Interface ITDSDetails
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    ''' <summary>
    ''' Returns DRADEREL.BillAllocations, so bill-wise data can be read from this dialog directly.
    ''' </summary>
    Function GetDataForBillWise() As DRADEREL.BillAllocations
    Property Parameters() As ParamTDSDetails
End Interface
