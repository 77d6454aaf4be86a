' Holds one file attached to a manufacturing order: its raw bytes, extension, name, path, a
' display-image flag, and the ParentID that links it to its owner. SaveAttachment keeps one
' mfgOrderAttachmentDetail row per ParentID by updating it if present and inserting it otherwise.
' GetXML and LoadXML round-trip the same six fields as child elements of MfgOrderAttachmentDetail.
' The bytes travel as text: Byte2Str decodes them as UTF-16 for both the XML and the INSERT, and
' LoadXML encodes the text back with the same encoding.
Imports System.Text
Imports System.Xml.XPath
Imports System.Xml
Imports BELMEVEL
Imports TPPIAPI


<System.Serializable()> _
Public Class ManufacturingOrderAttachmentDetail
    Inherits BaseChildEntity
    Implements BELMEVEL.IManufacturingOrderAttachmentDetail
#Region " Properties "
    Private mIsDisplayImage As Boolean
    ''' <summary>
    ''' When Data is Nothing or empty, SaveAttachment does nothing, and GetXML writes an empty Data
    ''' element.
    ''' </summary>
    Private mData As Byte()
    Private mExtension As String
    Private mFileName As String
    Private mFilePath As String
    ''' <summary>
    ''' SaveAttachment uses this key to choose between update and insert. It is quoted by hand with
    ''' apostrophes doubled, so a'b becomes 'a''b'.
    ''' </summary>
    Private mParentID As String
    Public Property IsDisplayImage() As Boolean Implements BELMEVEL.IManufacturingOrderAttachmentDetail.IsDisplayImage
        Get
            Return mIsDisplayImage
        End Get
        Set(ByVal Value As Boolean)
            mIsDisplayImage = Value
        End Set
    End Property
    Public Property Data() As Byte() Implements BELMEVEL.IManufacturingOrderAttachmentDetail.Data
        Get
            Return mData
        End Get
        Set(ByVal Value As Byte())
            mData = Value
        End Set
    End Property
    Public Property Extension() As String Implements BELMEVEL.IManufacturingOrderAttachmentDetail.Extension
        Get
            Return mExtension
        End Get
        Set(ByVal Value As String)
            mExtension = Value
        End Set
    End Property
    Public Property FileName() As String Implements BELMEVEL.IManufacturingOrderAttachmentDetail.FileName
        Get
            Return mFileName
        End Get
        Set(ByVal Value As String)
            mFileName = Value
        End Set
    End Property
    Public Property FilePath() As String Implements BELMEVEL.IManufacturingOrderAttachmentDetail.FilePath
        Get
            Return mFilePath
        End Get
        Set(ByVal Value As String)
            mFilePath = Value
        End Set
    End Property
    Public Property ParentID() As String Implements BELMEVEL.IManufacturingOrderAttachmentDetail.ParentID
        Get
            Return mParentID
        End Get
        Set(ByVal Value As String)
            mParentID = Value
        End Set
    End Property
#End Region

#Region " Save "
    ''' <summary>
    ''' The result is always True, because InternalIsValid returns True unconditionally.
    ''' SaveAttachment does not consult it.
    ''' </summary>
    Public Overloads Overrides Function IsValid() As Boolean Implements BELMEVEL.IManufacturingOrderAttachmentDetail.IsValid
        Return Me.InternalIsValid()
    End Function
    Private Function InternalIsValid() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Builds one T-SQL batch: IF EXISTS a row with this ParentID, UPDATE it, ELSE INSERT a new
    ''' one. Saving twice for the same ParentID therefore does not add a second row. The UPDATE part
    ''' goes through sqlEncode, while the INSERT part inlines values with apostrophes doubled.
    ''' </summary>
    Friend Sub SaveAttachment()
        Dim s As String
        ' With no bytes the whole save is skipped, so clearing Data cannot blank or remove an
        ' existing row.
        If Not mData Is Nothing AndAlso mData.Length > 0 Then
            s = "IF EXISTS (SELECT * FROM mfgOrderAttachmentDetail WHERE ParentID='" & Replace(Me.ParentID, "'", "''") & "') BEGIN "
            s &= "UPDATE mfgOrderAttachmentDetail SET " & sqlEncode("IsDisplayImage", Me.IsDisplayImage) & ", "
            s &= sqlEncode("data", Me.Data) & ", "
            s &= sqlEncode("Extension", Me.Extension) & ", "
            s &= sqlEncode("FileName", Me.FileName) & ", "
            s &= sqlEncode("FilePath", Me.FilePath) & ", "
            s &= sqlEncode("ParentID", Me.ParentID) & " "
            ' In the INSERT, IsDisplayImage is concatenated as VB's Boolean text, True or False,
            ' inside quotes. Data goes in as the UTF-16 string from Byte2Str.
            s &= "WHERE ParentID='" & Replace(Me.ParentID, "'", "''") & "' END ELSE BEGIN INSERT INTO mfgOrderAttachmentDetail (IsDisplayImage, Data, Extension, FileName, FilePath, ParentID) VALUES ('" & Me.IsDisplayImage & "', '" & Replace(Byte2Str(Me.Data), "'", "''") & "', '" & Replace(Me.Extension, "'", "''") & "', '" & Replace(Me.FileName, "'", "''") & "', '" & Replace(Me.FilePath, "'", "''") & "', '" & Replace(Me.ParentID, "'", "''") & "') END; "
            Me.ExecQuery(s)
        End If
    End Sub
#End Region

#Region " Serialization "
    Public Overloads Overrides Function GetXML() As String
        Dim s As New StringBuilder
        s.Append("<MfgOrderAttachmentDetail>")
        s.Append("<IsDisplayImage>")
        ' StringBuilder.Append on a Boolean writes True or False. LoadXML reads that text back,
        ' using False as its default.
        s.Append(Me.IsDisplayImage)
        s.Append("</IsDisplayImage>")
        s.Append("<Data>")
        ' The bytes are decoded as UTF-16 and then escaped, so a 6-byte array becomes 3
        ' characters.
        s.Append(XmlText(Byte2Str(Me.Data)))
        s.Append("</Data>")
        s.Append("<Extension>")
        s.Append(XmlText(Me.Extension))
        s.Append("</Extension>")
        s.Append("<FileName>")
        s.Append(XmlText(Me.FileName))
        s.Append("</FileName>")
        s.Append("<FilePath>")
        s.Append(XmlText(Me.FilePath))
        s.Append("</FilePath>")
        s.Append("<ParentID>")
        s.Append(XmlText(Me.ParentID))
        s.Append("</ParentID>")
        s.Append("</MfgOrderAttachmentDetail>")
        Return s.ToString
    End Function

    Public Overloads Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        mIsDisplayImage = GetXMLTag(nav, "IsDisplayImage", False, nsmgr)
        ' This reverses Byte2Str: each character becomes two bytes, so 3 characters give 6 bytes.
        ' With the "" default, a missing Data element yields an empty array rather than Nothing.
        mData = System.Text.Encoding.Unicode.GetBytes(GetXMLTag(nav, "Data", "", nsmgr))
        mExtension = GetXMLTag(nav, "Extension", String.Empty, nsmgr)
        mFileName = GetXMLTag(nav, "FileName", String.Empty, nsmgr)
        mFilePath = GetXMLTag(nav, "FilePath", String.Empty, nsmgr)
        mParentID = GetXMLTag(nav, "ParentID", String.Empty, nsmgr)
        Return True
    End Function

    ''' <summary>
    ''' Returns an empty string for Nothing or an empty array, instead of passing Nothing to
    ''' GetString, which would throw.
    ''' </summary>
    Private Function Byte2Str(ByVal b As Byte()) As String
        If Not b Is Nothing AndAlso b.Length > 0 Then Return System.Text.Encoding.Unicode.GetString(b)
        Return ""
    End Function

    Private Function XmlText(ByVal v As String) As String
        ' SecurityElement.Escape turns <, >, &, quote and apostrophe into entities, so a path
        ' containing them cannot end the element early.
        Return System.Security.SecurityElement.Escape(v)
    End Function
#End Region

#Region " Loading "
    ''' <summary>
    ''' There is no WHERE clause, so as returned it selects every attachment row.
    ''' </summary>
    Friend Function GetSQL() As String
        Dim sb As New System.Text.StringBuilder
        sb.Append("SELECT	*")
        sb.Append("FROM		MfgOrderAttachmentDetail	 ")
        Return sb.ToString
    End Function

#End Region
End Class
