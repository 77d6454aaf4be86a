''' <summary>
''' The user logged in to payroll and the company whose rows (CompID) the payroll queries read.
''' </summary>
Public Module UserLoginInfo

    ''' <summary>The login of the payroll user.</summary>
    Public Class LoginUser
        ''' <summary>
        ''' Guess: each company has its own database here, so the payroll rows of the company open
        ''' now carry CompID 1.
        ''' </summary>
        Public Property CompanyID As Integer = 1
    End Class

    Private ReadOnly mCurrentUser As New LoginUser

    Public ReadOnly Property CurrentUser() As LoginUser
        Get
            Return mCurrentUser
        End Get
    End Property

End Module
