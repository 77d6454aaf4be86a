Namespace Global.BELMEVEL
''' <summary>
''' The XP colour scheme attribute applies to this base and so to every derived master screen.
''' </summary>
<ColorScheme(ENUM_COLORSCHEME.XP)> _
Public Class MasterBaseNew
    Inherits UI.BaseScreen
    Implements Common.INavigate
    Implements IActiveCompany

    Public Event InsertCommonTasks(ByVal sender As Object)

    ''' <summary>
    ''' Handlers receive only the clicked item's Tag, so each task item's Tag must be unique
    ''' among the common tasks.
    ''' </summary>
    Public Event CommonTasksItemClicked(ByVal Tag As String)
    ''' <summary>Raised when the screen's controls are enabled for a new or opened record.</summary>
    Public Event EnableControls()

    Private Const ModeCreate As String = "Create Mode"
    Private Const ModeEdit As String = "Display / Edit Mode"
    Dim bIsAddMode As Boolean
    Dim companyKey As Integer
    Dim mShowDelete As Boolean
    Dim mShowCreateNew As Boolean
    Dim mShowItemSelectionCombo As Boolean
    Dim mShowAdvReorder As Boolean
    Dim mShowAdvMinQty As Boolean
    Dim _ModeCA As eSaveModeType
    Dim iGroupID As Integer
    Dim sGroupName As String
    ''' <summary>
    ''' Stays 0, the Integer default, until assigned.
    ''' </summary>
    Public LastSavedRecordID As Integer
#Region "Toolbar enum and functions"

    ''' <summary>
    ''' The values follow declaration order (Cancel = 0, Create = 1, Save = 2), so inserting a
    ''' member shifts the values of the ones after it.
    ''' </summary>
    Public Enum Mode
        Cancel
        Create
        Save
    End Enum

    ''' <summary>
    ''' Protected so derived screens can name toolbar items. Adding a member in the middle
    ''' renumbers every later item (Close is 5 today).
    ''' </summary>
    Protected Enum enItems
        Create
        Save
        SaveAs
        Cancel
        Delete
        Close
    End Enum
#End Region
    ''' <summary>
    ''' Both flags start False until a derived screen or the base sets them.
    ''' </summary>
    Protected AllowAlter As Boolean
    Protected AllowCreate As Boolean

    Protected SkinRenderer1 As Skybound.FreeStyle.SkinRenderer

    Private mAllowDelete As Boolean
    Private bIsWired As Boolean
    Protected bThemeApplied As Boolean

    Protected Property AllowDelete() As Boolean
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property GroupID() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

    Public Property ModeCA() As eSaveModeType
        Get

        End Get
        Set(ByVal Value As eSaveModeType)

        End Set
    End Property

    Public Property IsAddMode() As Boolean
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property ShowCreateNew() As Boolean
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property ShowDelete() As Boolean
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property ShowItemSelectionCombo() As Boolean
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Overrides Property Font() As System.Drawing.Font
        Get

        End Get
        Set(ByVal Value As System.Drawing.Font)

        End Set
    End Property
    ''' <summary>
    ''' MyBase.New runs first so BaseScreen is initialised before this class.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

    Private Sub DeleteTrackRecordWhenCreateNewCall(ByVal MasterID As Integer)


    End Sub

    '------------------------------------------------handle Save & Save as----------------------------------------------' 

    Private Sub _CreateNew()

    End Sub

    Private Sub _AdVReorder()

    End Sub

    Private Sub _Delete()

    End Sub

    Private Sub _Cancel()

    End Sub

    Protected Sub _Save()

    End Sub

    Protected Sub _Save_As()

    End Sub

    Private Sub _Close()

    End Sub
    ''' <summary>
    ''' These Overridable hooks let each derived master supply its own user-defined field,
    ''' refresh and search behaviour.
    ''' </summary>
    ''' <summary>Lets a screen refuse to close (e.Cancel) before the base screen closes.</summary>
    Protected Overridable Sub FormIsClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    ''' <summary>Refreshes the screen's lists from the company data; screens add their own.</summary>
    Public Overridable Sub SynchronizeData()
    End Sub

    Protected Overridable Sub UDFCreation()

    End Sub
    Protected Overridable Sub UDFEntry()

    End Sub
    Protected Overridable Sub RefreshChild()
    End Sub
    Protected Overridable Sub ShowSearchMaster()

    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)

    End Sub

    Private Sub MasterBaseNew_Activated(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub MasterBase_Load(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Setting e.Cancel to True keeps the form open.
    ''' </summary>
    Private Sub MasterBase_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub pnlTitle_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub tbiCommonTasks_ItemClick(ByVal sender As Object, ByVal item As Dashboard.Windows.Forms.TaskItem)

    End Sub
    Protected Sub SelectFirstItemOfCombo()

    End Sub
    Protected Sub SetCommonTasksState(ByVal m As Mode)

    End Sub
    Private Sub DisableSaveAs()

    End Sub
    Private Sub UDFVisibility()

    End Sub
    ''' <summary>
    ''' Optional defaults are compiled into each caller, so changing the icon or the 3000
    ''' timeout only reaches callers that are rebuilt.
    ''' </summary>
    Protected Overridable Sub Notify(ByVal title As String, ByVal message As String, ByVal ctl As Control, Optional ByVal ico As BalloonCS.BalloonIcon = BalloonCS.BalloonIcon.Info, Optional ByVal timeout As Integer = 3000)

    End Sub

    Protected Sub ClearError(ByVal ctl As Object)

    End Sub

    Protected Sub SetError(ByVal ctl As Object, ByVal msg As String)

    End Sub

    Protected Overridable Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)

    End Sub

    Protected Overridable Sub AfterMasterClose(ByVal e As MasterSaveEventArgs)

    End Sub

    ''' <summary>
    ''' Returning True marks the key as handled and stops further processing. False passes it on
    ''' to the focused control.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyCode As System.Windows.Forms.Keys) As Boolean

    End Function
    Protected Function IsInDefaultMode() As Boolean

    End Function
    Private Sub DeleteCurrentMasterLockObjectRelatedToUser()

    End Sub
    Private Sub DeleteBlobTables()

    End Sub
    Private Sub Export()

    End Sub
    Private Sub pnlTitle_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread unless SynchronizingObject is
    ''' set, so controls must be reached through Invoke here.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs)

    End Sub
    Private Sub MasterBaseNew_Resize(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
    Private Sub MasterBaseNew_SideBarToggle(ByVal bExpanded As Boolean)

    End Sub
    Private Sub MasterBaseNew_Closed(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' These implement INavigate, which decides whether the screen may be left and whether it
    ''' closes on navigation.
    ''' </summary>
    Public Function CanNavigateAway() As Boolean Implements Common.INavigate.CanNavigateAway

    End Function

    Public Function CloseOnNavigation() As Boolean Implements Common.INavigate.CloseOnNavigation

    End Function

    ''' <summary>
    ''' Keep this paired with WireEvents. A handler added twice runs twice per event.
    ''' </summary>
    Protected Sub UnWireEvents()

    End Sub

    ''' <summary>
    ''' bIsWired starts False.
    ''' </summary>
    Protected Sub WireEvents()

    End Sub

    Protected Overridable Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    Private Sub cmbUnderView_ProcessTabKey(ByVal forward As Boolean)

    End Sub
    Private Sub AutoLabel1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmbUnderView_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Public Function GetCompanyKey() As Integer Implements IActiveCompany.GetCompanyKey

    End Function

    Private Sub txtDummySaveHandler_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Protected Overrides Sub WndProc(ByRef m As Message)

    End Sub
    'Themes Begin
    Protected Overridable Sub UpdateTheme()

    End Sub

    Public Sub x(ByVal ctl As Control)

    End Sub
    Public Sub x2(ByVal ctl As Control)

    End Sub
    Private Function CanApplyTheme(ByVal ctl As Control) As Boolean


    End Function
    Protected Sub UnselectComboBox(ByVal ctl As Control)

    End Sub
    Protected Sub SetTaskPane()


    End Sub
    'Themes End

    Private Sub cmdEnterUDFData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub cmdCreateUDFField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
End Namespace
