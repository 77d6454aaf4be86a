' Location keeps one location, stored in the Location table whose name column is also called
' Location. Reload reads that name for the row whose LocationID equals ID, Save inserts or updates
' the row from Name, and Delete removes it, with PluginManager's pre and post hooks around both
' writes. ID 0 stands for an unsaved location, which makes Save insert and Reload skip the query.
#Region " Imports "

Imports System.Xml.Serialization
Imports System.Xml

#End Region

<Serializable()> _
Public Class Location
    Inherits BaseMasterEntity
    Implements ILocation

    Shared Sub New()

    End Sub

#Region " Dispose "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    End Sub

#End Region

#Region " Properties "
    ''' <summary>
    ''' Key of the row; 0 until Save stores the identity the insert produced or a caller assigns a
    ''' stored key.
    ''' </summary>
    Private m_ID As Integer
    Public Property ID() As Integer Implements ILocation.ID
        Get
            Return m_ID
        End Get
        Set(ByVal value As Integer)
            m_ID = value
        End Set
    End Property

    Public ReadOnly Property HasErrors() As Boolean Implements ILocation.HasErrors
        Get
            ' AndAlso keeps a null ErrorMessages from throwing; True only with at least one
            ' message.
            Return ErrorMessages IsNot Nothing AndAlso ErrorMessages.Count > 0
        End Get
    End Property

    Public Shadows ReadOnly Property View() As ILocationView Implements ILocation.View
        Get
        End Get
    End Property

    Public ReadOnly Property RemoteID() As String Implements ILocation.RemoteID
        Get
        End Get
    End Property

    Private Property AlterID() As Integer
        Get
        End Get
        Set(ByVal value As Integer)
        End Set
    End Property


    Private m_Name As String
    Public Property Name() As String Implements ILocation.Name
        Get
            Return m_Name
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property
#End Region

#Region " Methods "

    ''' <summary>Removes the location from Location; the business-logic plug-ins run around it.</summary>
    Public Overrides Sub Delete()
        PluginManager.RunPreDelete(Me)
        ' Runs between the pre and post hooks, so if the DELETE throws the post-delete hook never
        ' runs; Name and ID stay on the object afterwards.
        PayrollQuery.Scalar("DELETE FROM Location WHERE LocationID = @P0", m_ID)
        PluginManager.RunPostDelete(Me)
    End Sub

    Public Overrides Function IsValid() As Boolean
    End Function

    ''' <summary>Reads the location of ID back from Location (nothing to read for a new one).</summary>
    Public Overrides Sub Reload()
        ' Nothing is stored for ID 0, so Name keeps its current value.
        If m_ID = 0 Then Return
        m_Name = CStr(PayrollQuery.Scalar("SELECT Location FROM Location WHERE LocationID = @P0", m_ID))
    End Sub

    ''' <summary>Adds the location (ID 0) or stores its new name; the business-logic plug-ins run around it.</summary>
    Public Overrides Sub Save()
        PluginManager.RunPreSave(Me)
        If m_ID = 0 Then
            ' For example SCOPE_IDENTITY returns 3 for the new row; CInt makes ID 3 and later
            ' Saves take the UPDATE branch with LocationID = 3.
            m_ID = CInt(PayrollQuery.Scalar("INSERT INTO Location (Location) VALUES (@P0); SELECT SCOPE_IDENTITY()", m_Name))
        Else
            ' Name binds to @P0 and ID to @P1.
            PayrollQuery.Scalar("UPDATE Location SET Location = @P0 WHERE LocationID = @P1", m_Name, m_ID)
        End If
        PluginManager.RunPostSave(Me)
    End Sub

    Public Sub SaveAs(ByVal newName As String) Implements ILocation.SaveAs
    End Sub

    Public Overrides Function GetXML() As String

    End Function

    Public Overrides Function LoadXML(ByVal xml As String) As Boolean

    End Function

    Private Function InternalIsValid() As Boolean


    End Function


    Private Function InternalSave() As Boolean


    End Function
#End Region

#Region " Constructors "

    ''' <summary>
    ''' Each constructor calls the base with Nothing; ID starts at 0, so the first Save inserts.
    ''' </summary>
    Public Sub New(ByVal _view As LocationView, ByVal row As DataRow)
        MyBase.New(Nothing)
    End Sub

    Public Sub New(ByVal _view As LocationView)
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
