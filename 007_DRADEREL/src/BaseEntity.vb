''' <summary>
''' GUID, PrimaryKey and CompareTo read columns whose names come from the view, so both baseView
''' and dr must be set before they are used.
''' </summary>
<Serializable()> Public MustInherit Class BaseEntity
    Implements IComparable, IBaseEntity

    'this base class provides basic error information store

    'To access BaseView functions at this level, we additionally park an
    'IBaseView object in it that is set at load of the each entity
    'this is important for objects that have no explicit reference to their views
    'an example of this is LineItems in a VoucherLine

    Private mErrorMessages As ArrayList
    Private mPrimaryKey As Integer

    Protected Friend baseView As BaseView
    ''' <summary>
    ''' After deserialization dr is Nothing, and GUID, PrimaryKey and CompareTo throw until a
    ''' row is assigned.
    ''' </summary>
    <NonSerialized()> _
    Protected Friend dr As DataRow

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Property ErrorMessages() As System.Collections.ArrayList Implements IBaseEntity.ErrorMessages
        Get
            Return mErrorMessages
        End Get
        Set(ByVal Value As System.Collections.ArrayList)
            mErrorMessages = Value
        End Set
    End Property

    Public ReadOnly Property GUID() As String Implements IBaseEntity.GUID
        Get
            Return dr.Item(baseView.GUIDFieldName)
        End Get
    End Property

    Public Overridable ReadOnly Property PrimaryKey() As Object
        Get
            Return dr(baseView.PrimaryKeyFieldName)
        End Get
    End Property

    ''' <summary>
    ''' Sorts by key in descending order: this key 3 against another key 7 returns 4, so larger
    ''' keys come first. Both keys must convert to Integer; DBNull throws.
    ''' </summary>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
        Dim otherEntity As BaseEntity = CType(obj, BaseEntity)
        Return CType(otherEntity.PrimaryKey, Integer) - CType(Me.PrimaryKey, Integer)
    End Function

    Protected Overridable Function GetView() As IBaseView

        Return Me.baseView

    End Function

    ''' <summary>
    ''' Returns Nothing instead of throwing when no error has been recorded.
    ''' </summary>
    Public Function GetFirstError() As String
        If mErrorMessages IsNot Nothing AndAlso mErrorMessages.Count <> 0 Then
            Return mErrorMessages(0)
        End If
        Return Nothing
    End Function

    Public Sub Dispose() Implements System.IDisposable.Dispose
    End Sub

#Region " IBaseEntity (019) "

    ''' <summary>
    ''' The key as an Integer (PrimaryKey holds the row's key column).
    ''' </summary>
    Private ReadOnly Property IntegerPrimaryKey() As Integer Implements IBaseEntity.PrimaryKey
        Get
            Return CInt(PrimaryKey)
        End Get
    End Property

    ''' <summary>
    ''' Set while the entity is being saved.
    ''' </summary>
    Public Property IsSaving() As Boolean Implements IBaseEntity.IsSaving

    Public Overridable Property Name() As String Implements IBaseEntity.Name

    ''' <summary>
    ''' The key another installation knows this entity by (the row's GUID).
    ''' </summary>
    Public ReadOnly Property RemoteID() As String Implements IBaseEntity.RemoteID
        Get
            Return GUID
        End Get
    End Property

    ''' <summary>
    ''' The entity as a master entity, or Nothing for a child entity.
    ''' </summary>
    Public ReadOnly Property MasterInterface() As IBaseMasterEntity Implements IBaseEntity.MasterInterface
        Get
            Return TryCast(Me, IBaseMasterEntity)
        End Get
    End Property

    ''' <summary>
    ''' A user-defined field: the row's column of that name.
    ''' </summary>
    Default Public Property UDF(ByVal name As String) As Object Implements IBaseEntity.UDF
        Get
            Return dr(name)
        End Get
        Set(ByVal value As Object)
            dr(name) = value
        End Set
    End Property

#End Region

End Class
