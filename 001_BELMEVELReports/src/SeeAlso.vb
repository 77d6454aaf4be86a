' Looks up the narration stored for a voucher number in tblNarration and returns the first
' matching row's text, either as a plain string or parsed into an XML document.
Imports DRADEREL

''' <summary>
''' Summary description for SeeAlso
''' </summary>
<Serializable()> Public Class SeeAlso

    Public Sub New()
        MyBase.New()
    End Sub
    Public Function GetXML(ByVal WID As String) As String

        ' Doubling each single quote keeps the voucher number inside the SQL string literal.
        Dim sql As String = "SELECT Narration FROM tblNarration WHERE Voucherno='" & Replace(WID, "'", "''") & "'"
        Dim irc As Integer = GetRecordCount(sql)
        Using sd As System.Data.SqlClient.SqlDataReader = GetRecordsDR(sql)
        While sd.Read()
            Dim narration As String = sd.Item("Narration")
            sd.Close()
            ' Only the first row is read; when no row matches, the method falls through and
            ' returns an empty string.
            Return narration
        End While
        sd.Close()
        End Using
        Return ""

    End Function

    Public Function GetXMLNode(ByVal WID As String) As System.Xml.XmlNode

        Dim sql As String = "SELECT * FROM tblNarration WHERE voucherno='" & Replace(WID, "'", "''") & "'"
        Dim irc As Integer = GetRecordCount(sql)
        Using sd As System.Data.SqlClient.SqlDataReader = GetRecordsDR(sql)
        While sd.Read()
            Dim doc As New System.Xml.XmlDocument
            ' With no resolver, LoadXml does not fetch external entities or DTDs referenced by the
            ' narration.
            doc.XmlResolver = Nothing
            doc.LoadXml(CStr(sd.Item("Narration")))
            sd.Close()
            Return doc
        End While
        sd.Close()
        End Using
        ' An unmatched voucher yields an empty document with no root element, not Nothing.
        Return New System.Xml.XmlDocument

    End Function

End Class
