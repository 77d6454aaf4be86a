''' <summary>
''' Declares two parameterless Subs, so implementers return no help data to callers.
''' </summary>
Public Interface IHelp
#Region "Functions"

#Region "Local"

    Sub HelpTopic()

    Sub [Keyword]()

#End Region

#End Region

End Interface
