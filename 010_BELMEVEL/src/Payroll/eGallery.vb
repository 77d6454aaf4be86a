Namespace Payroll.Enums
    ''' <summary>
    ''' Which payroll gallery frmPayrollGallery shows: masters, data entry or reports.
    ''' </summary>
    Public Enum eGallery
        Masters = 0
        DataEntry = 1
        Reports = 2
    End Enum
End Namespace
