''' <summary>The vendors a machine can be bought from: ledgers of the company.</summary>
Public Interface IVendor
    ''' <summary>The vendors (VENDOR_ID, VENDOR_NAME), by name.</summary>
    Function GetVendor() As DataTable
End Interface
