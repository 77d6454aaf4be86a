''' <summary>The language the resources (messages) of the payroll screens are read in.</summary>
Public Module ResourceLayer

    ''' <summary>The user interface language of the program.</summary>
    Public ReadOnly Property LanguageForCurrentForm As Globalization.CultureInfo
        Get
            Return Globalization.CultureInfo.CurrentUICulture
        End Get
    End Property

End Module
