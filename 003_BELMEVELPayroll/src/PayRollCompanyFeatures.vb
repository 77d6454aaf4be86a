''' <summary>
''' Holds a company's payroll settings as public fields: the organisation dimensions in use, the
''' statutory schemes that apply, day lengths in hours, leave encashment days, financial year
''' bounds, time format, company in-time and contribution rates. The constructor calls Reset, so
''' every new instance passes through it.
''' </summary>
Public Class PayRollCompanyFeatures
    Public CompanyName As String
    Public UseLocation As Boolean
    Public UseCategory As Boolean
    Public UseDepartment As Boolean
    Public UseDesignation As Boolean
    Public UseGrade As Boolean

    Public IsOverTimeApplicable As Boolean
    Public IsGratuityApplicable As Boolean
    Public IsPFApplicable As Boolean
    Public IsESICApplicable As Boolean
    Public IsProfessionalTaxApplicable As Boolean

    Public FullDayHrs As Decimal
    Public HalfDayHrs As Decimal
    Public DaysForLeaveEncash As Decimal
  
    Public FinancialYearFrom As Date
    Public FinancialYearTo As Date
    Public IsProductionBased As Boolean
    Public TimeFormat As Enums.eTimeFormat
    Public CompanyInTime As DateTime

    Public RateOfESIC As Decimal
    Public RateOfPF As Decimal

    Public Sub New()
        Reset()
    End Sub

    Private Sub Reset()
    End Sub

End Class
