''' <summary>Turns a voucher's SVG into the plain text a dot-matrix printer gets.</summary>
Public Class PrintGridDoc
    ''' <summary>
    ''' Removes the template keywords (keyword="..." attributes) from the SVG; with tags given
    ''' (comma-separated), only those keywords.
    ''' </summary>
    Public Shared Function RemoveKeywords(ByVal svg As String, Optional ByVal tags As String = "") As String
        If String.IsNullOrEmpty(tags) Then Return System.Text.RegularExpressions.Regex.Replace(svg, "\s+keyword=""[^""]*""", "")
        For Each tag As String In tags.Split(","c)
            If tag.Trim() <> "" Then svg = System.Text.RegularExpressions.Regex.Replace(svg, "\s+keyword=""" & System.Text.RegularExpressions.Regex.Escape(tag.Trim()) & """", "")
        Next
        Return svg
    End Function

    ''' <summary>The text of the document's text elements, one line each.</summary>
    Public Shared Function CleanSVG(ByVal doc As System.Xml.XmlDocument) As String
        Dim text As New System.Text.StringBuilder
        For Each node As System.Xml.XmlNode In doc.SelectNodes("//*[local-name()='text']")
            text.AppendLine(node.InnerText)
        Next
        Return text.ToString()
    End Function
End Class
