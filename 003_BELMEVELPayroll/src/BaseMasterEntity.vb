' Abstract base for master entities, the top-level records that screens load, save and delete. It
' keeps the view it was made from, exposed through View. Shared BeforeSave, AfterSave,
' BeforeDelete and AfterDelete events reach every subscriber for every master entity. MasterName
' and Name share one backing field. MarkAsDirty sets the same bDirty flag that
' BaseEntity.AssignPropertyValue sets. Dispose(disposing) only records disposal, which IsDisposed
' reports.
#Region " Imports "

#Region " Standard "

Imports System
Imports System.ComponentModel

Imports System.Xml.Linq
Imports Microsoft.VisualBasic

#End Region

#Region " BELMEVEL "

Imports BELMEVEL

#End Region

#End Region

#Region " BaseEntity class "

<Serializable()> _
Public MustInherit Class BaseMasterEntity
    Inherits BaseEntity
    Implements IBaseMasterEntity

#Region " Events "

    ''' <summary>
    ''' Shared, so a handler added once hears this event from every master entity, and sender tells
    ''' which entity raised it. The CancelEventArgs is passed ByRef, so a handler can set Cancel on
    ''' it.
    ''' </summary>
    Public Shared Event BeforeSave(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs)

    Public Shared Event AfterSave(ByVal sender As Object)
    Public Shared Event BeforeDelete(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs)

    Public Shared Event AfterDelete(ByVal sender As Object)


#End Region

    Protected Sub FireBeforeSave(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs)

    End Sub

    Protected Sub FireAfterSave(ByVal sender As Object)


    End Sub

    Protected Sub FireBeforeDelete(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs)

    End Sub

    Protected Sub FireAfterDelete(ByVal sender As Object)

    End Sub

#Region " Constructors "
    ''' <summary>
    ''' The row argument is not read here; only the view is stored, and View returns it.
    ''' </summary>
    Public Sub New(ByVal _view As BaseView, ByVal row As System.Data.DataRow)
        MyBase.New()
        m_View = _view
    End Sub

    Public Sub New(ByVal _view As BaseView)
        MyBase.New()
        m_View = _view
    End Sub

#End Region

#Region " Variables "

    Private m_View As BaseView
    ''' <summary>Where the entity writes what it saves.</summary>
    Protected ReadOnly M_DbDataStore As New PayrollDataStore()
    Private m_IsDisposed As Boolean

#End Region

    ''' <summary>The view this entity was made from (Nothing for a new one made alone).</summary>
    Protected ReadOnly Property View() As BaseView
        Get
            Return m_View
        End Get
    End Property

    ''' <summary>The master's name, kept in the entity's Name.</summary>
    Protected Property MasterName() As String
        Get
            ' Goes through MyBase.Name, so setting MasterName or Name changes the other too.
            Return MyBase.Name
        End Get
        Set(ByVal value As String)
            MyBase.Name = value
        End Set
    End Property

    ''' <summary>True once Dispose has run.</summary>
    Protected ReadOnly Property IsDisposed() As Boolean
        Get
            Return m_IsDisposed
        End Get
    End Property

    ''' <summary>Marks the entity as changed, so that Save writes it.</summary>
    Protected Sub MarkAsDirty()
        ' For changes made without AssignPropertyValue, which sets bDirty only when the new value
        ' differs from the old one.
        bDirty = True
    End Sub

#Region " Properties "


#End Region

#Region " Methods "

    Public Overridable Overloads Sub Reload() Implements IBaseMasterEntity.Reload

    End Sub

    Protected Friend Overridable Overloads Sub PostSaveSucceededProcess() Implements IBaseMasterEntity.PostSaveSucceededProcess

    End Sub

#End Region


    ''' <summary>
    ''' This function describes the primary key as being unique.
    ''' This behaviour should be ok for most dataclasses, 
    ''' but can be overrided in those that need a more complex 
    ''' model to determine equality
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean Implements IBaseMasterEntity.Equals

    End Function

    Public Overridable Function GetXML() As String Implements IBaseMasterEntity.GetXML

    End Function

    Public Overridable Function LoadXML(ByVal doc As String) As Boolean Implements IBaseMasterEntity.LoadXML


    End Function

    Public Overridable Function GetXElement() As XElement Implements IBaseMasterEntity.GetXElement

    End Function


#Region " Methods "


    Public Overridable Overloads Sub Delete() Implements IBaseMasterEntity.Delete

    End Sub

    Public Overridable Overloads Function IsValid() As Boolean Implements IBaseMasterEntity.IsValid

    End Function


    Public Overridable Overloads Sub Save() Implements IBaseMasterEntity.Save

    End Sub

#End Region

#Region " Save Workflow Task Info "

    Public Sub SaveVersionHistory(ByVal windowID As String, Optional ByVal IsDeleted As Boolean = False, Optional ByVal name As String = "")

    End Sub

#End Region

#Region " Copy Methods "

    Public Function CopyTo(ByVal PrimaryKey As Integer, ByVal DestinationCompany As ICompanyAccount) As Boolean

    End Function

#End Region

#Region " Dispose Implmentation "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only sets the flag; this override does not call MyBase.Dispose(disposing).
        m_IsDisposed = True
    End Sub

#End Region

End Class

#End Region
