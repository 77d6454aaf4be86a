''' <summary>
''' A page being printed as an SVG document; NamespaceManager resolves the "a" prefix of the
''' print tags (print_cpi, print_snormal ...).
''' </summary>
Public Class PrintGridDocEventArgs
    Inherits EventArgs

    Public Const PrintTagsNamespace As String = "urn:print-tags"

    Private mDocument As System.Xml.XmlDocument

    Public Property PageDomDocument() As System.Xml.XmlDocument
        Get
            Return mDocument
        End Get
        Set(ByVal value As System.Xml.XmlDocument)
            mDocument = value
        End Set
    End Property

    Public ReadOnly Property NamespaceManager() As System.Xml.XmlNamespaceManager
        Get
            Dim manager As New System.Xml.XmlNamespaceManager(mDocument.NameTable)
            manager.AddNamespace("a", PrintTagsNamespace)
            Return manager
        End Get
    End Property
End Class
