Imports System
Imports V = BELMEVEL.VoucherTypeBase
Imports VT = BELMEVEL.VoucherTypeID
Imports T = BELMEVEL.Tuple
Partial Public Class Vouchers
    Inherits BasePrimaryList(Of Voucher, IVoucher)
    Implements IVoucherView
#Region "Properties"   'Common properties used while loading the Data to datasource during  refresh

#Region "Additional Expense"

#End Region

#End Region

#Region "General Methods"
#Region "Externally called methods"
#Region "1. per Child Interfaces"



#End Region

#End Region

#End Region

End Class
