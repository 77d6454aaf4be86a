''' <summary>
''' The employee data behind one row of the monthly attendance grid (GetEmployeeData).
''' </summary>
Public Class EmpData
End Class
