Namespace Global.BELMEVEL
    ''' <summary>
    ''' The language the reports are produced in (0 English, 1 German, 2 French, 3 Spanish,
    ''' 4 Italian); it selects the report procedures' text and the language files.
    ''' </summary>
    Public Module ReportLanguage
        Public Property LanguageID As Integer
    End Module
End Namespace
