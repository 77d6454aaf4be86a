Namespace Global.BELMEVEL.UI.Controls
    ''' <summary>
    ''' The POS item picker: 004's AutoCompleteCombo (a combo that completes what is typed from its
    ''' list).
    ''' </summary>
    Public Class AutoCompleteComboEx
        Inherits AutoCompleteCombo
    End Class
End Namespace
