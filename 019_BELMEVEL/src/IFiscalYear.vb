''' <summary>
''' Declares a named fiscal year with a description, start and end dates, and a parameterless Save.
''' </summary>
Public Interface IFiscalYear

#Region "Properties"
    Property FiscalYear() As String
    Property DetailDescription() As String
    Property StartDate() As Date
    Property EndDate() As Date


#End Region

#Region "Methods"

#Region "Local"

    Sub Save()

#End Region

#End Region

End Interface
