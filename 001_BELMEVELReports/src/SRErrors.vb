''' <summary>
''' Texts of the manufacturing report's labels, as String.Format patterns.
''' </summary>
Public NotInheritable Class SRErrors
    Private Sub New()
    End Sub

    ''' <summary>The period label; the end date follows the text.</summary>
    Public Const CONST_STR_MODULE_DURATION As String = "Duration: {0:d} to "
    Public Const CONST_STR_TOTAL_QUANTITY_PRODUCED As String = "Total quantity produced: {0}"
End Class
