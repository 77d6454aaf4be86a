<Serializable()> Public MustInherit Class BaseMasterEntity
    Inherits BaseEntity
    Implements IBaseMasterEntity

    Public Sub New(ByVal _view As BaseView, ByVal row As DataRow)
        MyBase.New()
        Me.baseView = _view
        dr = row
    End Sub

    ''' <summary>
    ''' SetDefault runs on the new detached row. AcceptChanges then commits pending changes of
    ''' rows already in the view's table, so they no longer show as edits.
    ''' </summary>
    Public Sub New(ByVal _view As BaseView)
        MyBase.New()
        Me.baseView = _view
        dr = baseView.CreateRow
        With baseView
            SetDefault()
            .AcceptChanges()

        End With
    End Sub

    ''' <summary>
    ''' Override to fill default values on a new row. It runs before AcceptChanges in the
    ''' constructor.
    ''' </summary>
    Protected Overridable Sub SetDefault()

    End Sub


    Public Sub Reload() Implements IBaseMasterEntity.Reload

    End Sub

    ' this function can be used to run stuff that otherwise get lost in an abyss
    Protected Friend Overridable Sub PostSaveSucceededProcess() Implements IBaseMasterEntity.PostSaveSucceededProcess

    End Sub


    ''' <summary>
    ''' Writes one element per column: column "Name" with value "A" gives
    ''' "&lt;Name&gt;A&lt;/Name&gt;". Values are written as is, without XML escaping.
    ''' </summary>
    Public Overridable Function GetXML() As String Implements IXML.GetXML

        Dim sb As New System.Text.StringBuilder


        For Each col As DataColumn In Me.dr.Table.Columns
            ' CStr throws when a column holds DBNull.
            sb.Append("<" & col.ColumnName & ">" & CStr(dr.Item(col.ColumnName)) & "</" & col.ColumnName & ">")
        Next

        Return sb.ToString

    End Function


    ''' <summary>
    ''' This function is used to take in XML that represents an Entity of 
    ''' the same type, and to load/overwrite data into this Entity
    ''' with the input XML.
    ''' </summary>
    ''' <param name="nav">An XPathNavigator as an input that contains the
    ''' XPath record of a Master entity.</param>
    ''' <param name="nsmgr">An XMLNamespaceManager as an imput that provides
    ''' a context for this operation based on the namespace manager in the
    ''' XMLDocument where this XPathNavigator was created from.</param>
    ''' <returns>True if the data was loaded successfully, false if not</returns>
    ''' <remarks></remarks>
    Public Overridable Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean


    End Function


    Public Function CopyTo(ByVal VouchersID As Integer, ByVal DestinationCompany As BELMEVEL.ICompanyAccount) As Boolean

    End Function


    Public Overrides Function Equals(ByVal obj As Object) As Boolean Implements IBaseMasterEntity.Equals

    End Function

#Region " IBaseMasterEntity / IXML (019) "

    ''' <summary>
    ''' Checks the entity before it is saved.
    ''' </summary>
    Public MustOverride Function IsValid() As Boolean Implements IBaseMasterEntity.IsValid

    ''' <summary>
    ''' Writes the entity to the company database.
    ''' </summary>
    Public MustOverride Sub Save() Implements IBaseMasterEntity.Save

    ''' <summary>
    ''' Removes the entity from the company database.
    ''' </summary>
    Public MustOverride Sub Delete() Implements IBaseMasterEntity.Delete

    ''' <summary>
    ''' Loads the entity from its XML text (the document element is the entity's element).
    ''' </summary>
    Public Function LoadXML(ByVal doc As String) As Boolean Implements IXML.LoadXML
        Dim nav As System.Xml.XPath.XPathNavigator = New System.Xml.XPath.XPathDocument(New IO.StringReader(doc)).CreateNavigator()
        nav.MoveToFirstChild()
        Return LoadXML(nav, New System.Xml.XmlNamespaceManager(nav.NameTable))
    End Function

    Public Function GetXElement() As System.Xml.Linq.XElement Implements IXML.GetXElement
        Return System.Xml.Linq.XElement.Parse(GetXML())
    End Function

#End Region

End Class
