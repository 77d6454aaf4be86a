''' <summary>
''' ArrayList that raises Changed after every add or insert, and Deleted then Changed after every
''' removal. Handlers run after the base list is updated, so they see the new contents.
''' </summary>
Public Class BELMEVELMessageQueue
    Inherits ArrayList

#Region "Declarations and Events"
    Delegate Sub ChangedEventHandler()
    Delegate Sub DeletedEventHandler()

    Public Event Changed As ChangedEventHandler
    Public Event Deleted As DeletedEventHandler
#End Region

#Region "Public Constructors"
    Public Sub New()
        MyBase.new()       ' Call the Base Class Constructor
    End Sub

    Public Sub New(ByVal capacity As Integer)
        MyBase.new(capacity)
    End Sub

    Public Sub New(ByVal c As ICollection)
        MyBase.new(c)
    End Sub
#End Region

#Region "Inherited Methods"
    ''' <summary>
    ''' Changed fires once per call, after the item is stored.
    ''' </summary>
    Public Overrides Function Add(ByVal value As Object) As Integer
        ' When we add a new item, we want to fire the "Changed" event
        ' We can hook into this method so that if ANYONE adds anything to the List,
        ' the event WILL be fired (now polymorphic events!)
        Add = MyBase.Add(value)   ' Call the Base Class Add() Method

        ' Polymorphic Events make this extremely clean!
        RaiseEvent Changed()

    End Function

    ''' <summary>
    ''' Replacing an item through this indexer raises no event.
    ''' </summary>
    Default Public Overrides Property Item(ByVal index As Integer) As Object
        Get
            ' Default Indexer property - simply pass on this GET to the 
            ' Base Class.  It is final in ArrayList as well...
            Return MyBase.Item(index)
        End Get
        Set(ByVal Value As Object)
            MyBase.Item(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' One Changed event for the whole collection, even when it is empty.
    ''' </summary>
    Public Overrides Sub AddRange(ByVal c As ICollection)
        MyBase.AddRange(c)
        ' Polymorphic Events make this extremely clean!
        RaiseEvent Changed()
    End Sub

    Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
        MyBase.Insert(index, value)
        ' Polymorphic Events make this extremely clean!
        RaiseEvent Changed()
    End Sub

    Public Overrides Sub InsertRange(ByVal index As Integer, ByVal c As ICollection)
        MyBase.InsertRange(index, c)
        ' Polymorphic Events make this extremely clean!
        RaiseEvent Changed()
    End Sub

    ''' <summary>
    ''' Both events fire even when obj was not in the list, since ArrayList.Remove then does
    ''' nothing.
    ''' </summary>
    Public Overrides Sub Remove(ByVal obj As Object)
        MyBase.Remove(obj)
        ' NOTE: This next line fires only when a specific
        ' object is removed directly BY REFERENCE only...
        ' If ANYONE calls the Remove() Method, this will fire!
        RaiseEvent Deleted()
        ' Even if a specific object is removed directly BY REFERENCE
        ' we can ALSO fire another event for the possibility that someone
        ' is only listening for this event, and is ignoring the Deleted event!
        RaiseEvent Changed()
    End Sub

    ''' <summary>
    ''' An out-of-range index throws in the base call, so no event fires.
    ''' </summary>
    Public Overrides Sub RemoveAt(ByVal index As Integer)
        MyBase.RemoveAt(index)
        ' If ANYONE calls the RemoveAt() Method, this will fire!
        RaiseEvent Deleted()
        ' Even if a specific object is removed BY INDEX
        ' we can ALSO fire another event for the possibility that someone
        ' is only listening for this event, and is ignoring the Deleted event!
        RaiseEvent Changed()
    End Sub

    ''' <summary>
    ''' Events fire once per call, not once per item; a count of zero still raises both.
    ''' </summary>
    Public Overrides Sub RemoveRange(ByVal index As Integer, ByVal count As Integer)
        MyBase.RemoveRange(index, count)
        ' If ANYONE calls the RemoveRange() Method, this will fire!
        RaiseEvent Deleted()
        ' Even if a range of objects is removed
        ' we can ALSO fire another event for the possibility that someone
        ' is only listening for this event, and is ignoring the Deleted event!
        RaiseEvent Changed()
    End Sub
#End Region
End Class
