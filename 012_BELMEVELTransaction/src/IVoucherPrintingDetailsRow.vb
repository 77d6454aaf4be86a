''' <summary>
''' Holds a grid, an XML template, a voucher and its type details, plus a parameterless Process
''' method.
''' </summary>
Public Interface IVoucherPrintingDetailsRow
    Property Grid() As Syncfusion.Windows.Forms.Grid.GridControl
    Property Template() As System.Xml.XmlDocument
    Property Voucher() As DRADEREL.Voucher
    Property vtDetails() As VoucherTypeDetails
    Sub Process()
End Interface
