Namespace Global.BELMEVEL.UI.Controls
    ''' <summary>
    ''' How an AutoCompleteCombo completes typed text; the values are those of Windows Forms'
    ''' AutoCompleteMode, which the combo's AutoCompleteMode takes.
    ''' </summary>
    Public Enum ComboAutoCompleteMode
        None = 0
        Suggest = 1
        Append = 2
        SuggestAppend = 3
    End Enum
End Namespace
