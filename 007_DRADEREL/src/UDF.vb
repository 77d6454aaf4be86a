' Represents one user-defined field as a child entity whose tag name, description and value are
' trimmed to a maximum length when set. GetXML writes a single element through FormatXMLValue,
' with the tag name as the element name and the value as its content. The description is never
' written.
Imports System.Xml.XPath
Imports System.Text
Imports BELMEVEL

<Serializable()> Public Class UDF
    Inherits BaseChildEntity
    Implements IUDF

#Region " Member Variables "

    Private mDesc As String
    Private mTagName As String
    Private mValue As String

#End Region

#Region " Constructor "

    ''' <summary>
    ''' This is the only constructor, so every UDF needs a tag name, and the name passed here is
    ''' stored without the 59-character cap that the _sTagName setter applies.
    ''' </summary>
    Public Sub New(ByVal sTagName As String)
        MyBase.New()
        mTagName = sTagName
    End Sub

#End Region

#Region " Properties "

    Public Property _sTagName() As String Implements IUDF._sTagName
        Get
            Return mTagName
        End Get
        Set(ByVal value As String)
            ' Nothing is ignored, and a longer name keeps its first 59 characters and marks the
            ' entity dirty.
            If Not mTagName = value AndAlso value IsNot Nothing Then mTagName = value.Substring(0, Math.Min(59, value.Length)) : MarkDirty()
        End Set
    End Property

    Public Property Desc() As String Implements IUDF.Desc
        Get
            Return mDesc
        End Get
        Set(ByVal value As String)
            ' Desc and Value are both capped at 29 characters, so a 40-character entry keeps only
            ' its first 29.
            If Not mDesc = value AndAlso value IsNot Nothing Then mDesc = value.Substring(0, Math.Min(29, value.Length)) : MarkDirty()
        End Set
    End Property

    Public Property Value() As String Implements IUDF.Value
        Get
            Return mValue
        End Get
        Set(ByVal value As String)
            If Not mValue = value AndAlso value IsNot Nothing Then mValue = value.Substring(0, Math.Min(29, value.Length)) : MarkDirty()
        End Set
    End Property

#End Region

#Region " Overrides "

    Public Overrides Function GetXML() As String

        ' Output is refused only when all three fields are empty, so a tag with an empty value
        ' still reaches FormatXMLValue.
        If String.IsNullOrEmpty(mDesc) AndAlso String.IsNullOrEmpty(mValue) AndAlso String.IsNullOrEmpty(mTagName) Then
            MyBase.ValidationErrorEventText = "User defined fields are not valid"
            Return ""
        End If

        Dim sb As New StringBuilder
        sb.Append(FormatXMLValue(mTagName, mValue, 0))
        Return sb.ToString()

    End Function

#End Region

End Class
