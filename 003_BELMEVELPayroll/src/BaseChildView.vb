#Region " Imports "

Imports System
Imports System.ComponentModel
Imports System.Data.OleDb
Imports BELMEVEL.Base

#End Region

#Region " BaseChildView class "

''' <summary>
''' Base view for child rows tied to an owner entity.
''' </summary>
<Serializable()> _
Public MustInherit Class BaseChildView
    Inherits BaseView
    Implements IBaseChildView

#Region " Variables "

#End Region

#Region " Properties "

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Both constructors pass the owner, table, key and load arguments on to the BaseView
    ''' constructor of the same arguments.
    ''' </summary>
    Public Sub New(ByVal owner As BaseEntity, ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, sTableName, sPrimaryKeyFieldName, bLoadAllData)

    End Sub

    Public Sub New(ByVal owner As BaseEntity, ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String)
        MyBase.New(owner, sTableName, sPrimaryKeyFieldName)

    End Sub

#End Region

    ''' <summary>
    ''' The entity whose child rows this view holds (set by the child views).
    ''' </summary>
    Protected m_OwnerEntity As BaseEntity

#Region " Methods "

    ''' <summary>
    ''' Friend, so code outside this assembly cannot reach the owner here. The getter returns
    ''' Nothing.
    ''' </summary>
    Friend Overridable ReadOnly Property OwnerEntity() As IBaseEntity Implements IBaseChildView.OwnerEntity
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' The column of the child rows that holds the owner's key; each child view names its own.
    ''' </summary>
    Public Overridable ReadOnly Property OwnerEntityFieldName() As String Implements IBaseChildView.OwnerEntityFieldName
        Get
            Return String.Empty
        End Get
    End Property

    Public Overrides Function GetByPrimaryKey(ByVal primaryKey As Integer) As IBaseEntity Implements IBaseView.GetByPrimaryKey

    End Function

    Public Function IsValid() As Boolean Implements IBaseChildView.IsValid

    End Function

#End Region

#Region " VIEW Methods Made For Base Class "

    Protected Overrides Function GetViewQuery() As String

    End Function

#End Region

#Region " Inheritables "

    ''' <summary>
    ''' Update takes the parent key, matching BaseChildEntity.Save.
    ''' </summary>
    Public Sub Update(ByVal parentID As Integer) Implements IBaseChildView.Update

    End Sub

    Public Overridable Sub Delete() Implements IBaseChildView.Delete

    End Sub

#End Region

End Class

#End Region
