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
        dr = CType(baseView, BaseView).CreateRow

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


    Public Property IsDelete() As Boolean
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
    Public Overridable Function Save(ByVal parentID As Integer) As Boolean Implements IBaseChildEntity.Save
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
    Public Function Delete() As Boolean Implements IBaseChildEntity.Delete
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

    Public Overridable Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean Implements IXML.LoadXML

    End Function

End Class
