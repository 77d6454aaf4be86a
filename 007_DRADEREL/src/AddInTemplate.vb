' Declares an add-in attribute that adds a target object ID to the name handed to AddInAttribute,
' and applies it to a business-logic class. The class's save and delete hooks hold no statements.
' Its only state is the context object, kept in a private field and returned unchanged by its
' property.
Imports BELMEVEL
Imports TPPAPI.TPlusPlus

Public Class BusinessLogicAddinAttribute
    Inherits AddInAttribute

    Private mTargetObjectID As String
    Public Property TargetObjectID() As String
        Get
            Return mTargetObjectID
        End Get
        Set(ByVal value As String)
            mTargetObjectID = value
        End Set
    End Property

    ''' <summary>
    ''' The name goes straight to the AddInAttribute constructor. TargetObjectID is set only as a
    ''' named argument, as on Test below.
    ''' </summary>
    Public Sub New(ByVal name As String)
        MyBase.New(name)
    End Sub
End Class

<BusinessLogicAddinAttribute("B1", TargetObjectID:="{DEC44789-9135-4271-8887-816723DCE1E8}")> _
Public Class Test
    Implements IBusinessLogic

    Private mContextObjext As Object

    Public Sub RunPostDelete() Implements IBusinessLogic.RunPostDelete

    End Sub

    Public Sub RunPostSave() Implements IBusinessLogic.RunPostSave

    End Sub

    Public Sub RunPreDelete() Implements IBusinessLogic.RunPreDelete

    End Sub

    Public Sub RunPreSave() Implements IBusinessLogic.RunPreSave

    End Sub

    Public Property ContextObject() As Object Implements IBusinessLogic.ContextObject
        Get
            Return mContextObjext
        End Get
        Set(ByVal value As Object)
            mContextObjext = value
        End Set
    End Property

End Class
