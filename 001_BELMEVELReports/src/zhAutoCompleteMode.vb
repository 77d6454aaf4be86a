Namespace Global.BELMEVEL.UI.Controls
    ''' <summary>
    ''' How a report dialog's combo completes typed text (the values of AutoCompleteMode).
    ''' </summary>
    Public Enum zhAutoCompleteMode
        None = 0
    End Enum
End Namespace
