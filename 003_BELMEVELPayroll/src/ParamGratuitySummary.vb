' Holds the gratuity summary's display switches on top of ReportOptions, which carries the shared
' caption and StartDate/EndDate period, as rptEmployeeLoanDetails shows. Callers reach the
' switches through IParamGratuitySummary. The switches choose optional columns (date of birth,
' employee number) and which employees appear: deactivated ones, or only new joinees. Each switch
' is an independent Boolean with no coupling between them in this class.
Imports VS = DRADEREL.VSCenter

''' -----------------------------------------------------------------------------
''' Project	 : BELMEVEL.Payroll
''' Class	 : ParamGratuitySummary
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' Options class to store the code for the GratuitySummary Report.
''' </summary>
''' <remarks>
''' </remarks>
''' -----------------------------------------------------------------------------

Public Class ParamGratuitySummary : Inherits ReportOptions : Implements IParamGratuitySummary

    Public Property ShowDateOfBirth() As Boolean Implements IParamGratuitySummary.ShowDateOfBirth
        Get
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Property ShowDeactivatedEmployees() As Boolean Implements IParamGratuitySummary.ShowDeactivatedEmployees
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Property ShowEmployeeNumber() As Boolean Implements IParamGratuitySummary.ShowEmployeeNumber
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property


    Public Property ShowNewJoineesOnly() As Boolean Implements IParamGratuitySummary.ShowNewJoineesOnly
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' New takes no arguments and runs the ReportOptions base constructor implicitly.
    ''' </summary>
    Public Sub New()

    End Sub



    Public Sub Reset() Implements IParamGratuitySummary.Reset

    End Sub

End Class
