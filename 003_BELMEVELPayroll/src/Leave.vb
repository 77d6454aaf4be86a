' Leave keeps one leave type of the LeaveMaster table in private fields and moves it between those
' fields and the database. Reload fills the fields from the row whose LeaveID equals ID, Save
' inserts or updates that row from the fields, and Delete removes it, with PluginManager's pre and
' post hooks around each write. ID is the shared key: 0 stands for a leave type not yet stored,
' which makes Save insert and Reload do nothing, and Save writes the generated key back into it.
#Region " Imports "

Imports System.Xml.Serialization
Imports System.Xml

#Region "WCL"
Imports DORLEVIA
#End Region

#End Region

<Serializable()> _
Public Class Leave
    Inherits BaseMasterEntity
    Implements ILeave


#Region " Dispose "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' Key of the LeaveMaster row; 0 means unsaved until Save replaces it with the identity the
    ''' insert produced, or a caller assigns a stored key.
    ''' </summary>
    Private m_ID As Integer
    Public Property ID() As Integer Implements ILeave.ID
        Get
            Return m_ID
        End Get
        Set(ByVal value As Integer)
            m_ID = value
        End Set
    End Property

    ''' <summary>
    ''' AndAlso stops at a null ErrorMessages, so this gives False rather than throwing; it is True
    ''' only when at least one message is held.
    ''' </summary>
    Public ReadOnly Property HasErrors() As Boolean Implements ILeave.HasErrors
        Get
            Return ErrorMessages IsNot Nothing AndAlso ErrorMessages.Count > 0
        End Get
    End Property

    ''' <summary>
    ''' Shadows hides the inherited View, so callers holding a Leave get the ILeaveView type.
    ''' </summary>
    Public Shadows ReadOnly Property View() As ILeaveView Implements ILeave.View
        Get
        End Get
    End Property

    Public ReadOnly Property RemoteID() As String Implements ILeave.RemoteID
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
    Public Property Name() As String Implements ILeave.Name
        Get
            Return m_Name
        End Get
        Set(ByVal value As String)
            m_Name = value
        End Set
    End Property

    Private m_Encashment As Boolean
    Public Property Encashment() As Boolean Implements ILeave.Encashment
        Get
            Return m_Encashment
        End Get
        Set(ByVal value As Boolean)
            m_Encashment = value
        End Set
    End Property

    Private m_CarryForward As Boolean
    Public Property CarryForward() As Boolean Implements ILeave.CarryForward
        Get
            Return m_CarryForward
        End Get
        Set(ByVal value As Boolean)
            m_CarryForward = value
        End Set
    End Property

    Private m_HalfDay As Boolean
    Public Property HalfDay() As Boolean Implements ILeave.HalfDay
        Get
            Return m_HalfDay
        End Get
        Set(ByVal value As Boolean)
            m_HalfDay = value
        End Set
    End Property

    Private m_MinimumLeave As Decimal
    Public Property MinimumLeave() As Decimal Implements ILeave.MinimumLeave
        Get
            Return m_MinimumLeave
        End Get
        Set(ByVal value As Decimal)
            m_MinimumLeave = value
        End Set
    End Property

    Private m_MaximumLeave As Decimal
    Public Property MaximumLeave() As Decimal Implements ILeave.MaximumLeave
        Get
            Return m_MaximumLeave
        End Get
        Set(ByVal value As Decimal)
            m_MaximumLeave = value
        End Set
    End Property

    Private m_MaximumEncashment As Decimal
    Public Property MaximumEncashment() As Decimal Implements ILeave.MaximumEncashment
        Get
            Return m_MaximumEncashment
        End Get
        Set(ByVal value As Decimal)
            m_MaximumEncashment = value
        End Set
    End Property

    Private m_MaximumCarryForward As Decimal
    Public Property MaximumCarryForward() As Decimal Implements ILeave.MaximumCarryForward
        Get
            Return m_MaximumCarryForward
        End Get
        Set(ByVal value As Decimal)
            m_MaximumCarryForward = value
        End Set
    End Property

    Private m_AddRate As Decimal
    Public Property AddRate() As Decimal Implements ILeave.AddRate
        Get
            Return m_AddRate
        End Get
        Set(ByVal value As Decimal)
            m_AddRate = value
        End Set
    End Property

#End Region

#Region " Methods "

    ''' <summary>Removes the leave type from LeaveMaster; the business-logic plug-ins run around it.</summary>
    Public Overrides Sub Delete()
        ' The pre-delete hook runs before the row is removed and the post-delete hook only after
        ' the DELETE returns, so a throwing query skips the post hook. The object keeps its
        ' fields, ID included, afterwards.
        PluginManager.RunPreDelete(Me)
        PayrollQuery.Scalar("DELETE FROM LeaveMaster WHERE LeaveID = @P0", m_ID)
        PluginManager.RunPostDelete(Me)
    End Sub

    Public Overrides Function IsValid() As Boolean
    End Function

    ''' <summary>Reads the leave type of ID back from LeaveMaster (nothing to read for a new one).</summary>
    Public Overrides Sub Reload()
        ' ID 0 has no row yet, so nothing is queried and the fields keep their current values.
        If m_ID = 0 Then Return
        Dim t As DataTable = PayrollQuery.Table("SELECT * FROM LeaveMaster WHERE LeaveID = @P0", m_ID)
        ' When no row matches, every field is left untouched instead of failing.
        If t.Rows.Count = 0 Then Return
        Dim r As DataRow = t.Rows(0)
        m_Name = CStr(r("LeaveName"))
        ' The five decimal columns may be NULL and fall back to 0, e.g. a NULL MaxEncashment gives
        ' MaximumEncashment 0; LeaveName and the three flag columns are converted directly, so
        ' they must hold values, since CStr or CBool of DBNull throws.
        m_MinimumLeave = If(IsDBNull(r("MinimumLeave")), 0, CDec(r("MinimumLeave")))
        m_MaximumLeave = If(IsDBNull(r("MaximumLeave")), 0, CDec(r("MaximumLeave")))
        m_Encashment = CBool(r("Encashment"))
        m_CarryForward = CBool(r("CarryForward"))
        m_HalfDay = CBool(r("HalfDay"))
        m_MaximumEncashment = If(IsDBNull(r("MaxEncashment")), 0, CDec(r("MaxEncashment")))
        m_MaximumCarryForward = If(IsDBNull(r("MaxCarryForward")), 0, CDec(r("MaxCarryForward")))
        m_AddRate = If(IsDBNull(r("AddRate")), 0, CDec(r("AddRate")))
    End Sub

    ''' <summary>Adds the leave type to LeaveMaster (ID 0) or stores its new values; the business-logic plug-ins run around it.</summary>
    Public Overrides Sub Save()
        PluginManager.RunPreSave(Me)
        ' The array order fixes the parameter numbering: LeaveName is @P0 through AddRate @P8, and
        ' ID is @P9, which only the UPDATE's WHERE clause reads; a new column means keeping both
        ' statements and this order in step.
        Dim values As Object() = {m_Name, m_MinimumLeave, m_MaximumLeave, m_Encashment, m_CarryForward, m_HalfDay, m_MaximumEncashment, m_MaximumCarryForward, m_AddRate, m_ID}
        ' With ID 0 the row is inserted and SCOPE_IDENTITY returns the key generated in this
        ' batch, which CInt turns into the new ID; e.g. a returned 12 makes ID 12, and the next
        ' Save updates WHERE LeaveID = 12.
        If m_ID = 0 Then
            m_ID = CInt(PayrollQuery.Scalar("INSERT INTO LeaveMaster (LeaveName, MinimumLeave, MaximumLeave, Encashment, CarryForward, HalfDay, MaxEncashment, MaxCarryForward, AddRate) VALUES (@P0, @P1, @P2, @P3, @P4, @P5, @P6, @P7, @P8); SELECT SCOPE_IDENTITY()", values))
        Else
            PayrollQuery.Scalar("UPDATE LeaveMaster SET LeaveName = @P0, MinimumLeave = @P1, MaximumLeave = @P2, Encashment = @P3, CarryForward = @P4, HalfDay = @P5, MaxEncashment = @P6, MaxCarryForward = @P7, AddRate = @P8 WHERE LeaveID = @P9", values)
        End If
        ' Reached only when the write succeeded, so post-save plug-ins see the final ID, including
        ' a freshly assigned one.
        PluginManager.RunPostSave(Me)
    End Sub

    Public Sub SaveAs(ByVal newName As String) Implements ILeave.SaveAs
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

#Region "Constructors"


    ''' <summary>
    ''' Each constructor calls the base with Nothing; fields start at their defaults, so ID is 0 and
    ''' the first Save inserts.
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
