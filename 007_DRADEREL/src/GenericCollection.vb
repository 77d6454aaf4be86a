' Base class for the collections in this document, built on BindingList so each add, insert or
' remove raises ListChanged. The constructor wires ListChanged to the overridable ListModified,
' giving subclasses one place to react to edits, and Dispose detaches that handler and drops the
' references to the parent voucher and parent object. Add, Insert and Remove are exposed through
' IGenericCollection and forward to the base list.
Imports BELMEVEL
Imports System
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports TPLUSPLUS
<Serializable()>
Public Class GenericCollection(Of T)
    Inherits BindingList(Of T)
    Implements IGenericCollection(Of T)

    Public Sub AddRange(ByVal range As System.Collections.Generic.ICollection(Of T)) Implements IGenericCollection(Of T).AddRange
        ' Adds one item at a time through Add, so a range of n items raises n ListChanged events;
        ' For Each fails if the range is Nothing.
        For Each r As T In range
            Me.Add(r)
        Next
    End Sub

    ''' <summary>
    ''' Shadows rather than Overrides: which Add runs depends on the declared type of the reference,
    ''' so a subclass that shadows Add again is bypassed when called through this type or the
    ''' interface.
    ''' </summary>
    Public Shadows Sub Add(item As T) Implements IGenericCollection(Of T).Add
        MyBase.Add(item)
    End Sub

    Public Overloads Sub Remove(item As T) Implements IGenericCollection(Of T).Remove
        MyBase.Remove(item)
    End Sub

    Public Shadows Sub Insert(index As Integer, item As T) Implements IGenericCollection(Of T).Insert
        MyBase.Insert(index, item)
    End Sub

    ''' <summary>
    ''' Get list of filtered matching data
    ''' </summary>
    ''' <param name="match">predicate function which returns boolean value</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FindAll(ByVal match As Predicate(Of T)) As List(Of T) Implements IGenericCollection(Of T).FindAll
        ' Builds a new list in collection order; the collection itself is not changed, and no
        ' match returns an empty list.
        Dim Lst As New List(Of T)
        For Each item As T In Me
            If match(item) = True Then
                Lst.Add(item)
            End If
        Next
        Return Lst
    End Function

    Public Sub New()
        MyBase.New()
        ' Attached in the constructor so edits from the first item on reach ListModified; because
        ' ListModified is overridable, a subclass's version is the one that runs.
        AddHandler Me.ListChanged, AddressOf ListModified
    End Sub

    Private _ParentVoucher As BELMEVEL.IVoucher

    Public Property ParentVoucher() As BELMEVEL.IVoucher Implements IGenericCollection(Of T).ParentVoucher
        Get
            Return Me._ParentVoucher
        End Get
        Set(ByVal Value As BELMEVEL.IVoucher)
            Me._ParentVoucher = Value
        End Set
    End Property

    ''' <summary>
    ''' The items of the collection, in order.
    ''' </summary>
    Public ReadOnly Property Records() As IList(Of T) Implements IGenericCollection(Of T).Records
        Get
            ' Items is the inner list BindingList wraps, so changes made through it skip
            ' ListChanged and ListModified.
            Return Me.Items
        End Get
    End Property

    Private _Parent As Object
    Public Property Parent() As Object Implements IGenericCollection(Of T).Parent
        Get
            Return Me._Parent
        End Get
        Set(ByVal Value As Object)
            Me._Parent = Value
        End Set
    End Property

    ''' <summary>
    ''' Stops listening to its own changes and lets go of the parent voucher and object.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Me.ListChanged, AddressOf ListModified
        Me._ParentVoucher = Nothing
        Me._Parent = Nothing
    End Sub

    ''' <summary>
    ''' Empty by default; InventoryAllocations overrides it.
    ''' </summary>
    Public Overridable Sub ListModified(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs)

    End Sub

End Class
