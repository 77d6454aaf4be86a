''' <summary>
''' Base for a row owned by a parent entity or view. The row lives in the view's DataTable. Save
''' only stamps the parent key on new rows and leaves the database write to the parent.
''' </summary>
<Serializable()> Public MustInherit Class BaseChildEntity
    Inherits BaseEntity
    Implements IBaseChildEntity, System.ComponentModel.INotifyPropertyChanged
    'brings in INotifyPropertyChanged to all child entities
    'This module must be INCLUDED in any project the DRADEREL is using.

    Private mParentVoucher As BELMEVEL.IVoucher
    Private mParent As Object
    Private mPrimaryKeyID As Integer
    ''' <summary>
    ''' NonSerialized, so serializing a child never tries to serialize its subscribers. After
    ''' deserialization the list is Nothing until a handler is added.
    ''' </summary>
    <NonSerialized()> _
    Private mNonSerializableHandlers As List(Of System.ComponentModel.PropertyChangedEventHandler)

    ''' <summary>
    ''' Custom event so the handler store can be the NonSerialized list above. A plain event's
    ''' backing field would be serialized.
    ''' </summary>
    Public Custom Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        AddHandler(ByVal value As System.ComponentModel.PropertyChangedEventHandler)
            ' The list is created on first subscription. This also covers an instance rebuilt
            ' by deserialization, where the field is Nothing.
            If mNonSerializableHandlers Is Nothing Then
                mNonSerializableHandlers = New List(Of System.ComponentModel.PropertyChangedEventHandler)
            End If
            mNonSerializableHandlers.Add(value)
        End AddHandler
        RemoveHandler(ByVal value As System.ComponentModel.PropertyChangedEventHandler)
            If mNonSerializableHandlers IsNot Nothing Then
                mNonSerializableHandlers.Remove(value)
            End If
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            If mNonSerializableHandlers IsNot Nothing Then
                ' Handlers run in subscription order. A handler must not add or remove
                ' handlers while this loop runs, because List(Of T) enumeration throws if the
                ' list changes.
                For Each handler As System.ComponentModel.PropertyChangedEventHandler In mNonSerializableHandlers
                    handler(sender, e)
                Next
            End If
        End RaiseEvent
    End Event

    Protected Sub FirePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

    ''' <summary>
    ''' Wraps an existing row, such as one already in the view's table.
    ''' </summary>
    Protected Sub New(ByVal view As BaseView, ByVal row As DataRow)
        MyBase.New()
        MyBase.baseView = view
        dr = row
    End Sub

    ''' <summary>
    ''' Creates a detached row with the view's table schema. The row is not added to the table
    ''' here.
    ''' </summary>
    Public Sub New(ByVal view As BaseView)
        MyBase.New()
        MyBase.baseView = view
        dr = baseView.CreateRow

    End Sub

    ' this constructor must not be used in Entity classes. It is necessary for object serialization
    Public Sub New()
        MyBase.New()
    End Sub


    ' property to get and set ParentVoucher this Entity belongs to
    Public Property ParentVoucher() As BELMEVEL.IVoucher
        Get
            Return mParentVoucher
        End Get
        Set(ByVal value As BELMEVEL.IVoucher)
            mParentVoucher = value
        End Set
    End Property

    ' property to get and set Parent this Entity belongs to. Parent may not be a Voucher
    Public Property Parent() As Object
        Get
            Return mParent
        End Get
        Set(ByVal value As Object)
            mParent = value
        End Set
    End Property

    Public Property PrimaryKeyID() As Integer
        Get
            Return mPrimaryKeyID
        End Get
        Set(ByVal value As Integer)
            mPrimaryKeyID = value

        End Set
    End Property


    Public Property IsDelete() As Boolean Implements IBaseChildEntity.IsDelete
        Get
            ' The column name is built from the table name: table "Shipment" reads
            ' "Shipment_IsDelete". Reading the Current version throws for a row in the Deleted
            ' state.
            Return dr(Me.baseView.TableName & "_IsDelete", DataRowVersion.Current)
        End Get
        Set(ByVal Value As Boolean)

            dr(Me.baseView.TableName & "_IsDelete") = Value
        End Set
    End Property


    ''' <summary>
    ''' Returns False when IsValid fails. New rows (Detached or Added) get parentID written into
    ''' the column named after the parent's table: parent table "Order" gives
    ''' "Order_PrimaryKey". Deleted rows pass through. Unchanged and Modified rows return True
    ''' untouched.
    ''' </summary>
    Public Overridable Function Save(ByVal parentID As Integer) As Boolean
        If IsValid() Then
            Dim parentColumnName As String
            Dim mbWriteToDBSuccess As Boolean = False
            Select Case dr.RowState
                Case DataRowState.Detached, DataRowState.Added
                    Dim sParentTableName As String
                    ' Parent must be set before Save. Parent may be a BaseEntity or a
                    ' BaseView; any other type makes the cast throw InvalidCastException.
                    If TypeOf Me.Parent Is BaseEntity Then
                        sParentTableName = CType(Me.Parent, BaseEntity).baseView.TableName
                    Else
                        sParentTableName = CType(Me.Parent, BaseView).TableName
                    End If
                    parentColumnName = sParentTableName & "_PrimaryKey"

                    dr.BeginEdit()
                    dr(parentColumnName) = parentID
                    dr.EndEdit()
                    mbWriteToDBSuccess = True
                Case DataRowState.Deleted
                    mbWriteToDBSuccess = True
                Case Else

                    'the Entity has not been modified in the C/S system
                    'do nothing and return 
                    Return True

            End Select


            If mbWriteToDBSuccess Then
                'it is important NOT to accept changes at this point.
                'Accepting changes will tie the success/failure state of the child entity to 
                'the success/failure of the parent's Save call.
                'This is to prevent for example, a placed order (with shipments) from being accidently
                'deleted if write to db of an active Shipment fails.
                Return True
            End If

        End If
    End Function

    Public Overridable Function IsValid() As Boolean Implements IBaseChildEntity.IsValid

    End Function

    ''' <summary>
    ''' Added rows are removed from their table, since nothing exists in the database to flag.
    ''' Modified rows are only flagged through IsDelete for the parent's save to act on.
    ''' Detached, Unchanged and Deleted rows are left as they are.
    ''' </summary>
    Public Function Delete() As Boolean
        'it is important NOT to accept changes at this point.
        'Accepting changes will tie the success/failure state of the Child Entity to 
        'the success/failure of the Parent's Save call.
        'This is to prevent for example, a placed order (with shipments) from being accidently
        'deleted if write to db of an active Shipment fails.

        'Note: no explicit save will be called on child entity, therefore the parent must handle cascade operations.
        Select Case dr.RowState
            Case DataRowState.Added, DataRowState.Detached
                'this entity has been locally created and added to view but has not been saved yet. 
                'In this case just remove the newly created row from the table.
                If dr.RowState = DataRowState.Added Then
                    ' A Detached row has no table, so only an Added row reaches this Remove.
                    dr.Table.Rows.Remove(dr)
                End If
            Case DataRowState.Modified


                Me.IsDelete = True
            Case Else
        End Select

    End Function

    Public Overridable Function GetXML() As String Implements IXML.GetXML

    End Function

    ''' <summary>
    ''' The base entity has nothing of its own to read: loading succeeds.
    ''' </summary>
    Public Overridable Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        Return True
    End Function

#Region " Entity helpers "

    ''' <summary>
    ''' Set when a property changes after loading; LoadXML clears it again.
    ''' </summary>
    Protected mDirtyFlag As Boolean

    ''' <summary>
    ''' The reason the last IsValid, GetXML or LoadXML call refused the entity.
    ''' </summary>
    Public Property ValidationErrorEventText() As String

    Protected Sub MarkDirty()
        mDirtyFlag = True
    End Sub

    ''' <summary>
    ''' Records that the property kept in the named field was set.
    ''' </summary>
    Protected Sub SetLoadedProperty(ByVal fieldName As String)
        mDirtyFlag = True
    End Sub

    ''' <summary>
    ''' One child element: &lt;tag&gt;value&lt;/tag&gt;. Numbers are written with the invariant
    ''' culture, with the given number of decimals when decimals is not negative.
    ''' </summary>
    Protected Function FormatXMLValue(ByVal tag As String, ByVal value As Object, Optional ByVal decimals As Integer = -1) As String
        Dim text As String
        If TypeOf value Is Decimal OrElse TypeOf value Is Double OrElse TypeOf value Is Single Then
            If decimals >= 0 Then
                text = CDec(value).ToString("F" & decimals, Globalization.CultureInfo.InvariantCulture)
            Else
                text = CDec(value).ToString(Globalization.CultureInfo.InvariantCulture)
            End If
        Else
            text = Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
        End If
        Return "<" & tag & ">" & Encode(text) & "</" & tag & ">"
    End Function

    ''' <summary>
    ''' Escapes the XML special characters of a value.
    ''' </summary>
    Protected Function Encode(ByVal value As String) As String
        If value Is Nothing Then Return String.Empty
        Return System.Security.SecurityElement.Escape(value)
    End Function

    ''' <summary>
    ''' Puts a value between double quotes, as an attribute value.
    ''' </summary>
    Protected Function Quote(ByVal value As String) As String
        Return Chr(34) & value & Chr(34)
    End Function

    ''' <summary>
    ''' The attribute's text, or defaultValue when it is missing. With a date, number or Boolean
    ''' default the text is read as that kind of value (invariant culture).
    ''' </summary>
    Protected Function GetAttribute(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal name As String, Optional ByVal defaultValue As Object = Nothing) As Object
        Dim text As String = nav.GetAttribute(name, String.Empty)
        If String.IsNullOrEmpty(text) Then Return defaultValue
        Return ReadAs(text, defaultValue)
    End Function

    ''' <summary>
    ''' The text of the child element tag, or defaultValue when there is none.
    ''' </summary>
    Protected Function GetXMLTag(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal tag As String, ByVal defaultValue As Object, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Object
        Dim node As System.Xml.XPath.XPathNavigator = nav.SelectSingleNode(tag, nsmgr)
        If node Is Nothing Then Return defaultValue
        Return ReadAs(node.Value, defaultValue)
    End Function

    Private Shared Function ReadAs(ByVal text As String, ByVal sample As Object) As Object
        Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        If TypeOf sample Is Date Then Return Date.Parse(text, inv)
        If TypeOf sample Is Boolean Then Return Boolean.Parse(text)
        If TypeOf sample Is Integer OrElse TypeOf sample Is Decimal OrElse TypeOf sample Is Double Then Return Decimal.Parse(text, Globalization.NumberStyles.Any, inv)
        Return text
    End Function

    ''' <summary>
    ''' "column = value" for an UPDATE's SET list, the value written as a SQL literal.
    ''' </summary>
    Protected Function sqlEncode(ByVal column As String, ByVal value As Object) As String
        Return column & " = " & SqlLiteral(value)
    End Function

    ''' <summary>
    ''' The value of the named column of this entity's row, as a SQL literal.
    ''' </summary>
    Protected Function sqlValue(ByVal column As String) As String
        Return SqlLiteral(dr(column))
    End Function

    ''' <summary>
    ''' A value as a SQL literal: NULL, a number, or a quoted string or date with its quotes
    ''' doubled.
    ''' </summary>
    Friend Shared Function SqlLiteral(ByVal value As Object) As String
        Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        If value Is Nothing OrElse IsDBNull(value) Then Return "NULL"
        If TypeOf value Is Boolean Then Return If(CBool(value), "1", "0")
        If TypeOf value Is Date Then Return "'" & CDate(value).ToString("yyyy-MM-dd HH:mm:ss", inv) & "'"
        If TypeOf value Is Byte() Then Return "0x" & BitConverter.ToString(CType(value, Byte())).Replace("-", "")
        If TypeOf value Is [Enum] Then Return Convert.ToInt32(value).ToString(inv)
        If TypeOf value Is String OrElse TypeOf value Is Char Then Return "'" & CStr(value).Replace("'", "''") & "'"
        Return Convert.ToString(value, inv)
    End Function

    ''' <summary>
    ''' Runs a statement against the company database; True when it ran.
    ''' </summary>
    Protected Function ExecQuery(ByVal sql As String, Optional ByVal parentID As Integer = 0) As Boolean
        TPLUSPLUS.DB.ExecuteNonQuery(sql)
        Return True
    End Function

#End Region

#Region " Row keys "

    ''' <summary>
    ''' The ID of the voucher this entity belongs to (0 while it has none).
    ''' </summary>
    Public ReadOnly Property VouchersID() As Integer
        Get
            If mParentVoucher Is Nothing Then Return 0
            Return mParentVoucher.PrimaryKeyID
        End Get
    End Property

    ''' <summary>
    ''' The entity's own row ID (PrimaryKeyID).
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return mPrimaryKeyID
        End Get
        Set(ByVal value As Integer)
            mPrimaryKeyID = value
        End Set
    End Property

    ''' <summary>
    ''' The entity's position among its siblings, saved with the row.
    ''' </summary>
    Public Property Index() As Integer

#End Region

    ''' <summary>
    ''' Whether Save writes a new row (modeAdd) or updates the loaded one (modeAlter).
    ''' </summary>
    Public Property Mode() As BaseFunctions.enumMode

#Region " IBaseChildEntity / IXML (019) "

    Private Sub SaveUnder(ByVal ID As Integer) Implements IBaseChildEntity.Save
        Save(ID)
    End Sub

    Private Sub DeleteEntity() Implements IBaseChildEntity.Delete
        Delete()
    End Sub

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
