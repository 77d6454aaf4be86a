#Region " Imports "

#Region " Standard "

Imports System
Imports System.ComponentModel
Imports System.Windows.Forms


#End Region

#Region " BELMEVEL "

Imports BELMEVEL.Base.Helper
Imports BELMEVEL.Base

#End Region

#End Region

#Region " BaseEntity class "

''' <summary>
''' Root of all entities. It implements INotifyPropertyChanged for binding and IComparable for
''' sorting.
''' </summary>
<Serializable()> _
Public MustInherit Class BaseEntity
    Implements IBaseEntity, INotifyPropertyChanged, IComparable

#Region " Events "

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub FirePropertyChanged(ByVal propertyName As String)

    End Sub

#End Region

#Region " Constructors "

    Public Sub New()


    End Sub

#End Region

#Region " Variables "

    Private _isSaving As Boolean

    ''' <summary>
    ''' True once a property has been changed through AssignPropertyValue; Save does nothing
    ''' while it is False.
    ''' </summary>
    Protected bDirty As Boolean

#End Region

#Region " Properties "

    ''' <summary>
    ''' The setter is Friend, so only this assembly can mark an entity as saving.
    ''' </summary>
    Public Property IsSaving() As Boolean Implements IBaseEntity.IsSaving
        Get
            Return _isSaving
        End Get
        Friend Set(ByVal value As Boolean)
            _isSaving = value
        End Set
    End Property

    Public Overridable Property ErrorMessages() As ArrayList Implements IBaseEntity.ErrorMessages

    Public ReadOnly Property GUID() As String Implements IBaseEntity.GUID


    Public Overridable ReadOnly Property PrimaryKey() As Integer Implements IBaseEntity.PrimaryKey

    Public ReadOnly Property IsAddMode() As Boolean
        Get


        End Get
    End Property

    ''' <summary>
    ''' UDF is indexed by name. The getter returns Nothing and the setter keeps nothing.
    ''' </summary>
    Public Property UDF(ByVal name As String) As Object Implements IBaseEntity.UDF
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)

        End Set
    End Property

    Private _name As String

    Public Property Name() As String Implements IBaseEntity.Name
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property

    ''' <summary>
    ''' The key other companies know this entity by; entities that sync override it.
    ''' </summary>
    Public Overridable ReadOnly Property RemoteID() As String Implements IBaseEntity.RemoteID
        Get
            Return GUID
        End Get
    End Property

    ''' <summary>
    ''' The entity itself when it is a master entity, else Nothing.
    ''' </summary>
    Public ReadOnly Property MasterInterface() As IBaseMasterEntity Implements IBaseEntity.MasterInterface
        Get
            Return TryCast(Me, IBaseMasterEntity)
        End Get
    End Property


#End Region

#Region " Methods "

    Public Function GetLastError() As String

    End Function

    ''' <summary>
    ''' IComparable passes Object, so any type can arrive here.
    ''' </summary>
    Public Function CompareTo(ByVal compareToEntity As Object) As Integer Implements IComparable.CompareTo

    End Function


    Protected Overridable Function GetView() As IBaseView

    End Function


    Protected Overridable Sub SetDefault()

    End Sub


    Protected Sub LoadSingleRowFromDatabase(ByVal iPrimaryKey As Integer)

    End Sub

    ''' <summary>
    ''' Stores a property's new value in its field and marks the entity dirty when it changed.
    ''' </summary>
    Protected Sub AssignPropertyValue(Of T)(ByRef field As T, ByVal value As T)
        If Object.Equals(field, value) Then Exit Sub
        field = value
        bDirty = True
    End Sub

#End Region

#Region " Dispose Implmentation "

    ''' <summary>
    ''' Subclasses override this overload to release resources. The public Dispose is the
    ''' IDisposable entry point.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)

    End Sub

    ''' <summary>
    ''' Callers may call this more than once, as IDisposable allows, so cleanup must tolerate repeat
    ''' calls.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose


    End Sub
#End Region

#Region " Methods "

    ''' <summary>The payroll settings the entities read (ledgers, payroll details, classes).</summary>
    Protected ReadOnly m_ApplicationConfig As New PayrollApplicationConfig()

    ''' <summary>True once Delete has flagged the entity for deletion in the next data sync.</summary>
    Protected mbSynchActionDelete As Boolean

    ''' <summary>The document the entity's XML elements are made in.</summary>
    Protected m_oXMLDoc As New System.Xml.XmlDocument()

    ''' <summary>Writes the attributes every entity shares (GUID, ID, Name) onto element.</summary>
    Protected Sub AppendBaseAttributes(ByVal element As System.Xml.XmlElement)
        element.SetAttribute("GUID", GUID)
        element.SetAttribute("ID", CStr(PrimaryKey))
        element.SetAttribute("Name", Name)
    End Sub

    ''' <summary>The entity's shared fields as one XML element named tag.</summary>
    Protected Function GetXMLWithCustomFields(ByVal tag As String) As String
        Dim element As System.Xml.XmlElement = m_oXMLDoc.CreateElement(tag)
        AppendBaseAttributes(element)
        Return element.OuterXml
    End Function

    ''' <summary>A copy of this entity with the same values.</summary>
    Protected Function Clone() As Object
        Return Me.MemberwiseClone()
    End Function

    ''' <summary>Fills the entity from row: each column sets the writable property of the same
    ''' name; empty (DBNull) values are skipped.</summary>
    Protected Sub FillFromDataRow(ByVal row As DataRow)
        For Each column As DataColumn In row.Table.Columns
            Dim prop As System.Reflection.PropertyInfo = Me.GetType().GetProperty(column.ColumnName, System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.IgnoreCase)
            If prop IsNot Nothing AndAlso prop.CanWrite AndAlso prop.GetIndexParameters().Length = 0 AndAlso Not IsDBNull(row(column)) Then
                prop.SetValue(Me, CTypeDynamic(row(column), prop.PropertyType), Nothing)
            End If
        Next
    End Sub

    Public Function RegExValidator(ByVal value As String, ByVal expression As String) As Boolean

    End Function

#End Region

End Class

#End Region
