''' <summary>
''' Typed collection on top of IBindingList and IDisposable. Overloads add typed Add, Insert and
''' Remove beside the untyped list members, FindAll returns a List(Of T), and ParentVoucher and
''' Parent refer back to an owner.
''' </summary>
Public Interface IGenericCollection(Of T)
    Inherits System.ComponentModel.IBindingList, IDisposable

#Region "Methods"

    Sub AddRange(ByVal range As ICollection(Of T))
    Function FindAll(ByVal match As Predicate(Of T)) As List(Of T)
    Overloads Sub Add(ByVal item As T)
    Overloads Sub Insert(ByVal index As Integer, ByVal item As T)
    Overloads Sub Remove(ByVal item As T)
    Property ParentVoucher() As IVoucher
    Property Parent() As Object

#End Region

    ''' <summary>
    ''' The items of the collection, in order.
    ''' </summary>
    ReadOnly Property Records() As IList(Of T)
End Interface
