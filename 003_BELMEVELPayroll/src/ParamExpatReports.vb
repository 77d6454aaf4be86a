''' <summary>
''' Holds the display choices for the expatriate reports on top of the shared ReportOptions base,
''' and callers reach them through IParamExpatReports. The choices cover which employees appear
''' (all, deactivated), whether to limit to expiries within ExpiryInNextnDays days, which
''' identifying columns to show, and a sort order. SortingMethod reads back as
''' eSortingMethodForExpatReports.Default whatever was assigned, because its getter returns that
''' constant directly. Reset is exposed through the interface, so a caller holding only an
''' IParamExpatReports reference can invoke it.
''' </summary>
Public Class ParamExpatReports
    Inherits ReportOptions
    Implements IParamExpatReports

    Public Property ShowAllEmployees() As Boolean Implements IParamExpatReports.ShowAllEmployees
        Get

        End Get

        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property ShowExpiryInDays() As Boolean Implements IParamExpatReports.ShowExpiryInDays
        Get

        End Get

        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property ExpiryInNextnDays() As Integer Implements IParamExpatReports.ExpiryInNextnDays
        Get

        End Get

        Set(ByVal Value As Integer)

        End Set
    End Property

    Public Property ShowEmployeeNumber() As Boolean Implements IParamExpatReports.ShowEmployeeNumber
        Get

        End Get

        Set(ByVal Value As Boolean)

        End Set
    End Property


    Public Property SortingMethod() As Enums.eSortingMethodForExpatReports Implements IParamExpatReports.SortingMethod
        Get
            Return Enums.eSortingMethodForExpatReports.Default
        End Get

        Set(ByVal Value As Enums.eSortingMethodForExpatReports)

        End Set
    End Property

    Public Property ShowEmployeeEmailID() As Boolean Implements IParamExpatReports.ShowEmployeeEmailID
        Get

        End Get

        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property ShowDeactivatedEmployees() As Boolean Implements IParamExpatReports.ShowDeactivatedEmployees
        Get

        End Get

        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Sub New()

    End Sub
    Public Sub Reset() Implements IParamExpatReports.Reset


    End Sub

End Class
