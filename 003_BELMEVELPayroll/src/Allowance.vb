''' <summary>
''' Defines the allowance kind of payment head. It inherits PaymentHead and exposes the IAllowance
''' flags AffectsESIC, AffectsPF and UseForGratuity. It overrides the base entity's persistence
''' members (Delete, IsValid, Save, SaveAs, GetXML and LoadXML), along with GetView, the base hook
''' that returns an IBaseView. An instance can be built from an AllowanceView and a DataRow, from a
''' view alone, or with no arguments.
''' </summary>
<Serializable()> Public Class Allowance
    Inherits PaymentHead
    Implements IAllowance


    ''' <summary>
    ''' With no explicit MyBase call, VB runs PaymentHead's parameterless constructor first, so
    ''' neither the view nor the row is handed to the base here.
    ''' </summary>
    Public Sub New(ByVal _view As AllowanceView, ByVal row As DataRow)
    End Sub


    Public Sub New(ByVal _view As AllowanceView)
        MyBase.New()
    End Sub


    Public Sub New()
        MyBase.New()
    End Sub


    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub


    Public ReadOnly Property View() As IAllowanceView Implements IAllowance.View
        Get
        End Get
    End Property


    Private Property AlterID() As Integer
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property


    Public Property AffectsESIC() As Boolean Implements IAllowance.AffectsESIC
        Get
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
     

    Public Property AffectsPF() As Boolean Implements IAllowance.AffectsPF
        Get
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Property UseForGratuity() As Boolean Implements IAllowance.UseForGratuity
        Get
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property


    Public Overrides Sub Delete()
    End Sub
     

    Public Overrides Function IsValid() As Boolean
    End Function
     

    Public Overrides Overloads Sub Save()
    End Sub


    Public Overloads Overrides Sub SaveAs(ByVal newName As String)
    End Sub
     

    Public Overrides Function GetXML() As String
    End Function
     

    Public Overrides Function LoadXML(ByVal xml As String) As Boolean
    End Function


    Private Function InternalIsValid() As Boolean
    End Function


    Private Function InternalSave() As Boolean
    End Function


    ''' <summary>
    ''' Overrides the base class hook that hands back an IBaseView, while the public View property
    ''' offers the IAllowanceView type through IAllowance.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
    End Function

End Class
