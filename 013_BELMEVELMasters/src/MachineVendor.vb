''' <summary>A machine's vendors: the company's ledgers (IMachineDefinition.Vendor is a ledger).</summary>
Public Class MachineVendor
    Implements IVendor

    Public Function GetVendor() As DataTable Implements IVendor.GetVendor
        Return New DBMisc().GetDataTableSQL("SELECT ID AS VENDOR_ID, Name AS VENDOR_NAME FROM LEDGER ORDER BY Name")
    End Function
End Class
