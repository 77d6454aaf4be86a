Namespace Global.BELMEVEL

''' <summary>Text helpers named after the VB string functions they extend (Friend: its AscW would hide VB's AscW in the BELMEVEL namespaces of other parts).</summary>
Friend Module [String]
    ''' <summary>The Unicode code of each character of the text, separated by spaces ("" for none).</summary>
    Public Function AscW(ByVal value As Object) As String
        Dim text As String = Convert.ToString(value)
        Dim codes As New List(Of String)
        For Each c As Char In text
            codes.Add(CStr(Microsoft.VisualBasic.AscW(c)))
        Next
        Return System.String.Join(" ", codes.ToArray())
    End Function
End Module

End Namespace
