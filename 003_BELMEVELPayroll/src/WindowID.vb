''' <summary>Window IDs of the payroll master screens, named like those of their siblings ("FRMLEAVE").</summary>
Public Module WindowID
    Public Const Designation As String = "FRMDESIGNATIONMASTER"
    Public Const EmployeeLoan As String = "FRMEMPLOAN"
End Module
