''' <summary>
''' The payroll settings and rights the attendance screens ask for (current pay period, delete
''' right, production-based salary, work hours from the employee class).
''' </summary>
Public NotInheritable Class ValleVik
    Private Sub New()
    End Sub

    ''' <summary>Guess: the pay period is the calendar month of today.</summary>
    Public Shared ReadOnly Property CurrPayPeriod() As PayPeriod
        Get
            Return New PayPeriod(New DateTime(Today.Year, Today.Month, 1))
        End Get
    End Property

    ''' <summary>Guess: payroll keeps no per-user delete right here, so any user may delete.</summary>
    Public Shared ReadOnly Property CanDeleteData() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>True when the company pays salary on units produced (payroll settings).</summary>
    Public Shared ReadOnly Property IsSalaryOnProductionBasis() As Boolean
        Get
            Return CompanyFeatures IsNot Nothing AndAlso CompanyFeatures.IsProductionBased
        End Get
    End Property

    ''' <summary>Guess: no payroll setting takes work hours from the class, so the attendance
    ''' keeps the times entered.</summary>
    Public Shared ReadOnly Property IsWorkHoursApplicablefromClass() As Boolean
        Get
            Return False
        End Get
    End Property
End Class
