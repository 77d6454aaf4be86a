''' <summary>
''' Formats the masters' screens show values in.
''' </summary>
Public NotInheritable Class TypeHelper
    ''' <summary>The date format of the date fields (the same as the date entry box's).</summary>
    Public Const DateFormat As String = "dd/MM/yyyy"
End Class
