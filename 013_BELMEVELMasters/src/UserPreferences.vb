''' <summary>The preferences of the user of the open company; CurrentUser is that user.</summary>
Public Class UserPreferences
    Implements IPerson

    ''' <summary>The user logged in to the open company.</summary>
    Public ReadOnly Property CurrentUser() As IPerson
        Get
            Return Me
        End Get
    End Property

    ''' <summary>The user's login name ("" with no company open).</summary>
    Private ReadOnly Property Name() As String Implements IPerson.Name
        Get
            If Singleton.BELMEVELInstance Is Nothing OrElse Singleton.BELMEVELInstance.Company Is Nothing Then Return ""
            Return Singleton.BELMEVELInstance.Company.UserName
        End Get
    End Property
End Class
