#Region " Imports "

Imports System.Xml.Serialization
Imports System.Xml

#Region "WCL"
Imports DORLEVIA
#End Region

#End Region

''' <summary>
''' A leave type in the payroll master data that can be validated, saved, copied under a new
''' name, deleted, and exported to or loaded from XML.
''' </summary>
<Serializable()> _
Public Class Leave
    Inherits BaseMasterEntity
    Implements ILeave


#Region " Dispose "

    ''' <summary>
    ''' In the standard Dispose pattern, disposing is True for an explicit Dispose call and
    ''' False when called from a finalizer.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    End Sub

#End Region

#Region " Properties "

    Private m_ID As Integer
    Public Property ID() As Integer Implements ILeave.ID
        Get
            Return m_ID
        End Get
        Set(ByVal value As Integer)
            m_ID = value
        End Set
    End Property

    Public ReadOnly Property HasErrors() As Boolean Implements ILeave.HasErrors
        Get
            Return ErrorMessages IsNot Nothing AndAlso ErrorMessages.Count > 0
        End Get
    End Property

    ''' <summary>
    ''' Shadows hides the base View member, so callers reach the leave-specific view interface
    ''' rather than the general one.
    ''' </summary>
    Public Shadows ReadOnly Property View() As ILeaveView Implements ILeave.View
        Get
        End Get
    End Property

    Public ReadOnly Property RemoteID() As String Implements ILeave.RemoteID
        Get
        End Get
    End Property

    ''' <summary>
    ''' AlterID is private and not part of ILeave, so it stays out of the public contract.
    ''' </summary>
    Private Property AlterID() As Integer
        Get
        End Get
        Set(ByVal value As Integer)
        End Set
    End Property

    Public Property Name() As String Implements ILeave.Name
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property Encashment() As Boolean Implements ILeave.Encashment
        Get
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property CarryForward() As Boolean Implements ILeave.CarryForward
        Get
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property HalfDay() As Boolean Implements ILeave.HalfDay
        Get
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' The leave limits are Decimal, so they can hold fractional amounts such as 0.5 as well as
    ''' whole numbers.
    ''' </summary>
    Public Property MinimumLeave() As Decimal Implements ILeave.MinimumLeave
        Get
        End Get
        Set(ByVal value As Decimal)
        End Set
    End Property

    Public Property MaximumLeave() As Decimal Implements ILeave.MaximumLeave
        Get
        End Get
        Set(ByVal value As Decimal)
        End Set
    End Property

    Public Property MaximumEncashment() As Decimal Implements ILeave.MaximumEncashment
        Get
        End Get
        Set(ByVal value As Decimal)
        End Set
    End Property

    Public Property MaximumCarryForward() As Decimal Implements ILeave.MaximumCarryForward
        Get
        End Get
        Set(ByVal value As Decimal)
        End Set
    End Property

    Public Property AddRate() As Decimal Implements ILeave.AddRate
        Get
        End Get
        Set(ByVal value As Decimal)
        End Set
    End Property

#End Region

#Region " Methods "

    Public Overrides Sub Delete()

    End Sub

    Public Overrides Function IsValid() As Boolean
    End Function

    Public Overrides Sub Save()
    End Sub

    ''' <summary>
    ''' Copies this leave type under the name given in newName.
    ''' </summary>
    Public Sub SaveAs(ByVal newName As String) Implements ILeave.SaveAs
    End Sub

    Public Overrides Function GetXML() As String

    End Function

    ''' <summary>
    ''' The Boolean result reports whether the XML was loaded into this leave type.
    ''' </summary>
    Public Overrides Function LoadXML(ByVal xml As String) As Boolean

    End Function

    Private Function InternalIsValid() As Boolean


    End Function


    Private Function InternalSave() As Boolean


    End Function

#End Region

#Region "Constructors"


    ''' <summary>
    ''' Each constructor passes Nothing to the base, whatever view or row is supplied.
    ''' </summary>
    Public Sub New(ByVal _view As LeaveView, ByVal row As DataRow)
        MyBase.New(Nothing)
    End Sub

    Public Sub New(ByVal _view As LeaveView)
        MyBase.New(Nothing)
    End Sub

    Public Sub New()
        MyBase.New(Nothing)
    End Sub

#End Region

#Region " Get View "
    Protected Overrides Function GetView() As IBaseView

    End Function
#End Region

End Class
