#Region " Imports "

Imports System.Xml.Serialization
Imports System.Xml

#End Region


''' <summary>
''' Represents a gratuity entity
''' </summary>
''' <remarks>It defines properties, methods to create, access, retrieve, modify and save a gratuity entity. </remarks>
Public Class Gratuity
    Inherits BaseMasterEntity
    Implements IGratuity

#Region " Methods "

    ''' <summary>
    ''' In the standard Dispose pattern, disposing is True for an explicit Dispose call and
    ''' False when called from a finalizer.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    End Sub

    ''' <summary>
    ''' Gives the owning view as the general IBaseView that the base class works with.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
    End Function

    Public Overrides Function GetXML() As String

    End Function

    ''' <summary>
    ''' The Boolean result reports whether the XML was loaded into this gratuity.
    ''' </summary>
    Public Overrides Function LoadXML(ByVal xml As String) As Boolean

    End Function

    Public Overrides Function IsValid() As Boolean

    End Function

    Public Overrides Sub Save()

    End Sub

    ''' <summary>
    ''' Removes this gratuity record through the base entity contract.
    ''' </summary>
    Public Overrides Sub Delete()

    End Sub

    Private Function InternalIsValid() As Boolean


    End Function

    Private Function InternalSave() As Boolean

    End Function


#End Region

#Region " Constructors "

    ''' <summary>
    ''' Constructs a new gratuity entity with the given view. 
    ''' </summary>
    ''' <param name="view">The view in which the entity has to be constructed</param>
    ''' <param name="row">The datarow from which the entity has to be constructed</param>
    Public Sub New(ByVal view As GratuityView, ByVal row As DataRow)
        ' Every constructor passes Nothing to the base constructor; the view and row arguments
        ' are not forwarded to it.
        MyBase.New(Nothing)
    End Sub


    ''' <summary>
    ''' Constructs a new gratuity entity with the given view. 
    ''' </summary>
    ''' <param name="view">The view in which the entity is to be constructed</param>
    Public Sub New(ByVal view As GratuityView)
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Constructs a new gratuity entity. 
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing)
    End Sub


#End Region

#Region " Properties "
    ''' <summary>
    ''' This property provides access to the view
    ''' </summary>
Public Shadows ReadOnly Property View() As IGratuityView Implements IGratuity.View
    Get
    End Get
End Property

''' <summary>
''' Gets or sets the GratuityDaysOfAMonth associated with the Gratuity.
''' </summary>
Public Property GratuityDaysOfAMonth() As Decimal Implements IGratuity.GratuityDaysOfAMonth
    Get
    End Get
    Set(ByVal value As Decimal)

    End Set
End Property

''' <summary>
''' Gets the GratuityDetailsCollection associated with the Gratuity.
''' </summary>
Public ReadOnly Property GratuityDetailsCollection() As List(Of GratuityDetails) Implements IGratuity.GratuityDetailsCollection
    Get
    End Get
End Property


#End Region
End Class
