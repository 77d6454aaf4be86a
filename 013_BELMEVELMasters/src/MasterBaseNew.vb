Namespace Global.BELMEVEL
''' <summary>
''' The XP colour scheme attribute applies to this base and so to every derived master screen.
''' </summary>
<ColorScheme(ENUM_COLORSCHEME.XP)> _
Public Class MasterBaseNew
    Inherits UI.BaseScreen
    Implements Common.INavigate
    Implements IActiveCompany

    ''' <summary>True while a derived screen sets itself up, so its change handlers ignore the values
    ''' it fills in.</summary>
    Public Property Initializing As Boolean

    ''' <summary>The values the user changed on the form, by control name (ChangeOnFormValue).</summary>
    Protected ReadOnly FormValues As New Dictionary(Of String, Object)

    ''' <summary>Records that the control named controlName now holds newValue.</summary>
    Protected Sub ChangeOnFormValue(ByVal controlName As String, ByVal newValue As Object)
        FormValues(controlName) = newValue
    End Sub

    ''' <summary>Guess: starts a fresh map of the form's read/written values (forgets recorded
    ''' changes); the screens call it once their controls are filled.</summary>
    Protected Sub MapReadWrite()
        FormValues.Clear()
    End Sub

    ''' <summary>Guess: shows the record's name (title) in frm's caption when there is one.</summary>
    Protected Sub ManageTitle(ByVal title As String, ByVal frm As Form)
        If title <> "" Then frm.Text = title
    End Sub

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

    ''' <summary>
    ''' Key of the record on screen; empty or 0 while a new, unsaved record is shown.
    ''' </summary>
    Public Property ID() As Object
    ''' <summary>
    ''' True while a screen fills its controls, so their change handlers do nothing.
    ''' </summary>
    Protected mLoadingData As Boolean
    ''' <summary>
    ''' The screen's working tables (class, numbering, declaration rows) handed to the save.
    ''' </summary>
    Protected dsMaster As New DataSet
    ''' <summary>
    ''' The control that gets focus after a save or load, and the one used instead after a cancel.
    ''' </summary>
    Protected controlToFocus As Control
    Protected controlToFocusOnCancel As Control
    Protected buttonSavePressed As Boolean

    ' Looks of the screen's caption and command buttons, set by the designers (stored).
    Public Property BuildShortCuts() As Boolean
    Public Property CaptionForeColor() As System.Drawing.Color
    Public Property CommandButtonAlign() As System.Drawing.ContentAlignment
    Public Property CommandButtonHeight() As Integer
    Public Property CommandButtonsVisible() As Boolean
    Public Property DisplaySearchInFooter() As Boolean
    Public Property ResizableForm() As Boolean
    Public Property ShowInformationMessageBox() As Boolean
    Public Property ShowOpenButtonLeft() As Integer
    Public Property ShowOpenButtonTop() As Integer
    Public Property ShowOpenButtonVisible() As Boolean
    Public Property ShowSaveButtonLeft() As Integer
    Public Property ShowSaveButtonTop() As Integer
    Public Property ShowSaveButtonVisible() As Boolean
    Public Property ShowSearchButtonLeft() As Integer
    Public Property ShowSearchButtonTop() As Integer
    Public Property ShowSearchButtonVisible() As Boolean
    Public Property ShowShortcutInCaption() As Boolean
    Public Property ShowProgress() As Boolean
    Public Property ShowSplash() As Boolean
    Public Property ShowSearchPanel() As Boolean
    ''' <summary>Whether the screen shows its common tasks tray (in the left strip).</summary>
    Public Property ShowCommonTasksTray() As Boolean
        Get
            Return mShowCommonTasksTray
        End Get
        Set(ByVal value As Boolean)
            mShowCommonTasksTray = value
            tbiCommonTasks.Visible = value
        End Set
    End Property
    Private mShowCommonTasksTray As Boolean
    Public Property State() As MasterBaseState
    Public Property WindowID() As String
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
            Return mAllowDelete
        End Get
        Set(ByVal Value As Boolean)
            mAllowDelete = Value
        End Set
    End Property

    ''' <summary>
    ''' Whether the user may use the window with this ID, i.e. its security level lets it be
    ''' displayed; with no company open everything is allowed.
    ''' </summary>
    Protected Function HasPermission(ByVal windowID As Integer) As Boolean
        If Singleton.BELMEVELInstance Is Nothing OrElse Singleton.BELMEVELInstance.Company Is Nothing Then Return True
        Dim info As ISecurityInfo = Singleton.BELMEVELInstance.Company.GetSecurity(CStr(windowID))
        Return info Is Nothing OrElse info.AllowDisplay
    End Function

    ''' <summary>
    ''' The screen only shows its master: nothing may be created, altered or deleted and the
    ''' entry controls are locked.
    ''' </summary>
    Protected Sub MakeReadOnly()
        AllowCreate = False
        AllowAlter = False
        AllowDelete = False
        pnlOuterSub.Enabled = False
    End Sub

    Public Property GroupID() As Integer
        Get
            Return iGroupID
        End Get
        Set(ByVal Value As Integer)
            iGroupID = Value
        End Set
    End Property

    Public Property ModeCA() As eSaveModeType
        Get
            Return _ModeCA
        End Get
        Set(ByVal Value As eSaveModeType)
            _ModeCA = Value
        End Set
    End Property

    Public Property IsAddMode() As Boolean
        Get
            Return bIsAddMode
        End Get
        Set(ByVal Value As Boolean)
            bIsAddMode = Value
        End Set
    End Property

    ''' <summary>
    ''' IsAddMode as a mode: CreateNewMode while adding, else AlterMode.
    ''' </summary>
    Public ReadOnly Property FormMode() As Masters.EnumFormMode
        Get
            Return If(bIsAddMode, Masters.EnumFormMode.CreateNewMode, Masters.EnumFormMode.AlterMode)
        End Get
    End Property

    Public Property ShowCreateNew() As Boolean
        Get
            Return mShowCreateNew
        End Get
        Set(ByVal Value As Boolean)
            mShowCreateNew = Value
        End Set
    End Property

    Public Property ShowDelete() As Boolean
        Get
            Return mShowDelete
        End Get
        Set(ByVal Value As Boolean)
            mShowDelete = Value
        End Set
    End Property

    Public Property ShowItemSelectionCombo() As Boolean
        Get
            Return mShowItemSelectionCombo
        End Get
        Set(ByVal Value As Boolean)
            mShowItemSelectionCombo = Value
        End Set
    End Property

    Public Overrides Property Font() As System.Drawing.Font
        Get
            Return MyBase.Font
        End Get
        Set(ByVal Value As System.Drawing.Font)
            MyBase.Font = Value
        End Set
    End Property
    ''' <summary>
    ''' MyBase.New runs first so BaseScreen is initialised before this class.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub DeleteTrackRecordWhenCreateNewCall(ByVal MasterID As Integer)


    End Sub

    ''' <summary>The screen as a data-entry screen (Nothing when it is not one).</summary>
    Private ReadOnly Property DataEntry() As IDataEntry
        Get
            Return TryCast(Me, IDataEntry)
        End Get
    End Property

    ''' <summary>When set, a successful save is reported through AfterMasterSave2.</summary>
    Public Property NotifyMasterSave() As Boolean

    ''' <summary>Puts the screen in create mode for a new record.</summary>
    Public Overridable Sub CreateNew()
        ModeCA = eSaveModeType.Create
        IsAddMode = True
        mPnlMaster.DataID = Nothing
        RaiseEvent EnableControls()
    End Sub

    ''' <summary>Drops the changes of the record being entered: the screen starts a new one.</summary>
    Public Overridable Sub CancelEntry()
        CreateNew()
    End Sub

    ''' <summary>After the record is deleted the screen starts a new one.</summary>
    Public Overridable Sub DeleteEntry()
        CreateNew()
    End Sub

    '------------------------------------------------handle Save & Save as----------------------------------------------' 

    Private Sub _CreateNew()
        If DataEntry IsNot Nothing Then DataEntry.CreateNew() Else CreateNew()
    End Sub

    Private Sub _AdVReorder()

    End Sub

    Private Sub _Delete()
        If DataEntry Is Nothing OrElse ModeCA <> eSaveModeType.Alter Then Return
        If MessageBox.Show("Delete this record?", Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
        DataEntry.DeleteEntry()
        _CreateNew()
    End Sub

    Private Sub _Cancel()
        If DataEntry IsNot Nothing Then DataEntry.CancelEntry() Else CancelEntry()
    End Sub

    Protected Sub _Save()
        If DataEntry Is Nothing OrElse Not DataEntry.Save() Then Return
        Dim mode As eSaveModeType = ModeCA
        ModeCA = eSaveModeType.Alter
        IsAddMode = False
        If NotifyMasterSave Then AfterMasterSave2(New MasterSaveEventArgs(Name, mode, LastSavedRecordID))
    End Sub

    Protected Sub _Save_As()
        If DataEntry IsNot Nothing Then DataEntry.SaveAs()
    End Sub

    ''' <summary>
    ''' Asks for the name of the copy Save As makes (the current name offered); "" when cancelled.
    ''' </summary>
    Protected Function GetNewName() As String
        Return InputBox("Name of the copy", Text, txtName.Text)
    End Function

    Private Sub _Close()
        Close()
    End Sub
    ''' <summary>
    ''' These Overridable hooks let each derived master supply its own user-defined field,
    ''' refresh and search behaviour.
    ''' </summary>
    Private ReadOnly mErrors As New ErrorProvider
    Private mConWin As Masters.ConWin

    ''' <summary>True while the screen fills its controls; the validation handlers then do nothing.</summary>
    Protected Property Draw() As Boolean

    ''' <summary>True once the screen's lists have been filled.</summary>
    Protected Property IsCreated() As Boolean

    ''' <summary>The company data helpers of the screen.</summary>
    Protected ReadOnly Property ConWin() As Masters.ConWin
        Get
            If mConWin Is Nothing Then mConWin = New Masters.ConWin()
            Return mConWin
        End Get
    End Property

    ''' <summary>
    ''' Refuses (e.Cancel) a text shorter than minLength (a required field when minLength is 1 or
    ''' more) or longer than maxLength, marking the control with the reason.
    ''' </summary>
    Protected Sub ValidateString(ByVal ctl As Control, ByVal e As System.ComponentModel.CancelEventArgs, ByVal minLength As Integer, ByVal maxLength As Integer)
        Dim length As Integer = Trim(ctl.Text).Length
        If length < minLength Then
            ShowRequiredFieldErrorBalloon(ctl)
            e.Cancel = True
        ElseIf length > maxLength Then
            SetError(ctl, "At most " & maxLength & " characters are allowed")
            e.Cancel = True
        Else
            ClearError(ctl)
        End If
    End Sub

    ''' <summary>Refuses (e.Cancel) a text that is neither blank nor a date.</summary>
    Protected Sub ValidateDate(ByVal ctl As Control, ByVal e As System.ComponentModel.CancelEventArgs)
        If Trim(ctl.Text) <> "" AndAlso Not IsDate(ctl.Text) Then
            ShowInvalidDateErrorBalloon(ctl)
            e.Cancel = True
        Else
            ClearError(ctl)
        End If
    End Sub

    Protected Sub ShowRequiredFieldErrorBalloon(ByVal ctl As Control)
        SetError(ctl, "This field is required")
    End Sub

    Protected Sub ShowInvalidDateErrorBalloon(ByVal ctl As Control)
        SetError(ctl, "Invalid date")
    End Sub

    Protected Sub ShowInvalidInputErrorBalloon(ByVal ctl As Control)
        SetError(ctl, "Invalid input")
    End Sub

    ''' <summary>Shows a value in a grid cell (read-only when readOnlyCell).</summary>
    Protected Sub ShowInGrid(ByVal grd As GridExtensions.DataEntryGrid, ByVal colIndex As Integer, ByVal rowIndex As Integer, ByVal value As Object, Optional ByVal format As String = Nothing, Optional ByVal readOnlyCell As Boolean = False)
        grd(rowIndex, colIndex).CellValue = If(format Is Nothing OrElse Not IsNumeric(value), value, Microsoft.VisualBasic.Format(CDbl(value), format))
        grd(rowIndex, colIndex).ReadOnly = readOnlyCell
    End Sub

    ''' <summary>
    ''' Fills the under-view list with the rows of sql, showing displayMember and keeping valueMember.
    ''' </summary>
    Protected Overloads Sub FillUnderViewCombo(ByVal sql As String, ByVal displayMember As String, ByVal valueMember As String)
        Dim dt As DataTable = ConWin.GetDataTable(sql)
        cmbUnderView.DisplayMember = displayMember
        cmbUnderView.ValueMember = valueMember
        cmbUnderView.DataSource = dt
    End Sub

    ''' <summary>Lists the masters of that kind (its table: ID, Name) in the under-view list.</summary>
    Protected Sub FillUnderView(ByVal type As Masters.FeatureEntryType)
        FillUnderViewCombo("SELECT ID, Name FROM [" & type.ToString().Substring(2) & "] ORDER BY Name", "Name", "ID")
    End Sub

    ''' <summary>
    ''' Selects entry ID of the under-view list (with ID -1, the entry named name; without such an
    ''' entry, a new one, MSG_NEW and name, is added) and keeps its ID (0 for a new one) in Tag.
    ''' </summary>
    Protected Sub FillcmbUnderView(ByVal type As Masters.FeatureEntryType, ByVal name As String, ByVal ID As Integer)
        If TypeOf cmbUnderView.DataSource IsNot DataTable Then FillUnderView(type)
        Dim dt As DataTable = CType(cmbUnderView.DataSource, DataTable)
        Dim found As DataRow = Nothing
        For Each r As DataRow In dt.Rows
            If If(ID > -1, CInt(r("ID")) = ID, Convert.ToString(r("Name")) = name) Then found = r : Exit For
        Next
        If found Is Nothing Then
            found = dt.NewRow()
            found("ID") = 0
            found("Name") = MSG_NEW & name
            dt.Rows.Add(found)
        End If
        cmbUnderView.SelectedValueSilent = found("ID")
        cmbUnderView.Tag = CInt(found("ID"))
    End Sub

    ''' <summary>Shows a message against a control.</summary>
    Protected Sub ShowInGrid(ByVal ctl As Control, ByVal message As String)
        SetError(ctl, message)
    End Sub

    ''' <summary>Adds an entry to the screen's common tasks (the entry's tag names the task).</summary>
    Protected Sub AddToCommonTasks(ByVal text As String, ByVal tag As String, ByVal toolTip As String)
        tbiCommonTasks.TaskItems.Add(New Dashboard.Windows.Forms.TaskItem(text.Replace("&", ""), tag, True, True, toolTip.Replace("&", "")))
        RaiseEvent InsertCommonTasks(New String() {text, tag, toolTip})
    End Sub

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

    ''' <summary>Adds a user-defined field (asked for by its caption) to the screen's master table.</summary>
    Protected Sub UDFCreation(ByVal table As String)
        Dim caption As String = InputBox("Caption of the new field", Text)
        If caption = "" Then Return
        Call New Masters.UDFHelper().Save(New Masters.UDF(table, "") With {.Caption = caption})
    End Sub

    ''' <summary>Asks for the value of each user-defined field of the table's record id and stores it.</summary>
    Protected Sub UDFEntry(ByVal table As String, ByVal id As Integer)
        For Each f As Masters.IUDF In New Masters.UDFCollection(table)
            Dim value As String = InputBox(f.Caption, Text, Convert.ToString(New DBMisc().ExecuteQueryReturnField("SELECT [" & f.FieldName & "] FROM [" & table & "] WHERE ID = @p0", id)))
            Masters.CompanyConnect.execute("UPDATE [" & table & "] SET [" & f.FieldName & "] = @p0 WHERE ID = @p1", value, id)
        Next
    End Sub
    Protected Overridable Sub RefreshChild()
    End Sub
    Protected Overridable Sub ShowSearchMaster()

    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)

    End Sub

    Private Sub MasterBaseNew_Activated(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub MasterBaseNew_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        For Each c As Control In Controls.Cast(Of Control)().Where(Function(k) k.Dock = DockStyle.None).ToList()
            pnlOuterSub.Controls.Add(c)
        Next
        pnlOuterSub.BringToFront()
        PerformLayout()
        LayOutUnplaced(pnlOuterSub, If(Parent Is Nothing, Me, Parent).ClientSize.Width - ClientSize.Width + pnlOuterSub.ClientSize.Width)
    End Sub

    ''' <summary>
    ''' Lays out, within width, the children of parent and of its panels that were never placed (all at
    ''' one location, none docked) in designer order: a label starts a row and its editors follow it;
    ''' a panel is sized to its content (an empty one to nothing, behind the rest) and scrolls where it overflows.
    ''' </summary>
    Private Shared Sub LayOutUnplaced(ByVal parent As Control, ByVal width As Integer)
        Dim kids As List(Of Control) = parent.Controls.Cast(Of Control)().Where(Function(c) c.Dock = DockStyle.None).ToList()
        For Each c As Control In kids
            If TypeOf c Is Panel OrElse TypeOf c Is GroupBox OrElse TypeOf c Is UserControl Then LayOutUnplaced(c, width - 8)
        Next
        If kids.Count = 0 OrElse kids.Exists(Function(c) c.Location <> kids(0).Location) OrElse TypeOf parent Is FlowLayoutPanel OrElse TypeOf parent Is TableLayoutPanel Then Return
        Const pad As Integer = 4
        Dim x As Integer = pad, y As Integer = pad, rowHeight As Integer = 0
        ' A group box's rows start under its caption.
        If (TypeOf parent Is GroupBox OrElse TypeOf parent Is Landevel.UI.XpGroupBox2) AndAlso parent.Text <> "" Then y += parent.Font.Height
        For Each c As Control In kids
            If TypeOf c Is Panel AndAlso c.Controls.Count = 0 Then c.Size = Size.Empty : c.SendToBack() : Continue For
            If TypeOf c Is Label Then c.AutoSize = True
            If TypeOf c Is FlowLayoutPanel OrElse TypeOf c Is TableLayoutPanel Then c.Size = c.GetPreferredSize(New Size(width, 0))
            If x > pad AndAlso (TypeOf c Is Label OrElse x + c.Width > width) Then x = pad : y += rowHeight + pad : rowHeight = 0
            c.Location = New Point(x, y)
            x = If(TypeOf c Is Label, Math.Max(c.Right, 150), c.Right) + pad
            rowHeight = Math.Max(rowHeight, c.Height)
        Next
        If parent.Dock = DockStyle.None Then parent.AutoSize = True
        If parent.Dock = DockStyle.None AndAlso TypeOf parent Is Panel Then DirectCast(parent, Panel).AutoSizeMode = AutoSizeMode.GrowAndShrink
        If TypeOf parent Is ScrollableControl Then DirectCast(parent, ScrollableControl).AutoScroll = True
    End Sub

    ''' <summary>
    ''' Setting e.Cancel to True keeps the form open (an input that fails its check does not).
    ''' </summary>
    Private Sub MasterBaseNew_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        e.Cancel = False
        FormIsClosing(sender, e)
    End Sub
    Private Sub pnlTitle_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub tbiCommonTasks_ItemClick(ByVal sender As Object, ByVal item As Dashboard.Windows.Forms.TaskItem) Handles tbiCommonTasks.ItemClick
        RaiseEvent CommonTasksItemClicked(item.Tag)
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

    ''' <summary>
    ''' Shows message at ctl as an error mark; focusControl moves the focus there.
    ''' </summary>
    Protected Sub NotifyUser(ByVal message As String, ByVal ctl As Control, ByVal focusControl As Boolean)
        SetError(ctl, message)
        If focusControl Then ctl.Focus()
    End Sub

    Protected Sub ClearError(ByVal ctl As Object)
        mErrors.SetError(CType(ctl, Control), "")
    End Sub

    Protected Sub SetError(ByVal ctl As Object, ByVal msg As String)
        mErrors.SetError(CType(ctl, Control), msg)
    End Sub


    ''' <summary>Shows message to the user in a box captioned with the form's title; the user's answer.</summary>
    Protected Function DisplayMessage(ByVal message As String, Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.Information, Optional ByVal defaultButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1) As DialogResult
        Return MessageBox.Show(Me, message, Me.Text, buttons, icon, defaultButton)
    End Function

    ''' <summary>Shows an error message (a failed check) to the user.</summary>
    Protected Sub ShowErrorMessage(ByVal message As String)
        MessageBox.Show(Me, message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>The resources (messages) of the form.</summary>
    Protected Function GetResourceManager() As System.Resources.ResourceManager
        Return New System.ComponentModel.ComponentResourceManager(Me.GetType())
    End Function

    ''' <summary>The resources (messages) of the form in the language given.</summary>
    Protected Function GetResources(ByVal language As System.Globalization.CultureInfo) As System.Resources.ResourceSet
        Return GetResourceManager().GetResourceSet(language, True, True)
    End Function

    ''' <summary>Takes the window ID of the form (IWindowID) as its WindowID.</summary>
    Protected Sub SetFormId()
        Dim w As IWindowID = TryCast(Me, IWindowID)
        If w IsNot Nothing Then Me.WindowID = w.GetWindowID()
    End Sub

    Private ReadOnly mPnlMaster As New MasterPanel
    Private Shared ReadOnly mTabMain As New MainTabSet

    ''' <summary>The record this screen shows and the screen's own save, delete and reload.</summary>
    Public ReadOnly Property m_pnlMaster As MasterPanel
        Get
            Return mPnlMaster
        End Get
    End Property

    ''' <summary>The windows open in the main window's tabs.</summary>
    Protected ReadOnly Property tabMain As MainTabSet
        Get
            Return mTabMain
        End Get
    End Property

    ''' <summary>True while an existing record is altered (not added).</summary>
    Protected ReadOnly Property IsEditMode As Boolean
        Get
            Return Not IsAddMode
        End Get
    End Property

    ''' <summary>Runs the screen's save; True when it saved.</summary>
    Protected Function m_SaveData() As Boolean
        Return mPnlMaster.SaveData IsNot Nothing AndAlso mPnlMaster.SaveData.Invoke()
    End Function

    ''' <summary>The master's name must be given: an empty name keeps the focus (Cancel) and is marked.</summary>
    Protected Sub MstValidate(ByVal sender As Object, ByRef cancel As Boolean)
        Dim ctl As Control = CType(sender, Control)
        cancel = ctl.Text.Trim() = String.Empty
        If cancel Then SetError(ctl, "Name cannot be empty.") Else ClearError(ctl)
    End Sub

    ''' <summary>
    ''' A text input of a page of the screen: leading and trailing blanks are dropped. Guess: these
    ''' inputs are optional, so any text is accepted (label names the input).
    ''' </summary>
    Protected Sub AEIPageTextValidate(ByVal ctl As Control, ByVal label As Control, ByRef cancel As Boolean)
        ctl.Text = ctl.Text.Trim()
        cancel = False
    End Sub

    ''' <summary>A memo (several lines) input of a page: as AEIPageTextValidate.</summary>
    Protected Sub AEIPageMemoValidate(ByVal ctl As Control, ByVal label As Control, ByRef cancel As Boolean)
        AEIPageTextValidate(ctl, label, cancel)
    End Sub

    ''' <summary>An e-mail address input: empty when allowEmpty, else an address (name@domain); a wrong one keeps the focus (Cancel) and is marked.</summary>
    Protected Sub AEIEmailTextValidate(ByVal sender As Object, ByVal label As Control, ByVal allowEmpty As Boolean, ByRef cancel As Boolean)
        Dim ctl As Control = CType(sender, Control)
        Dim text As String = ctl.Text.Trim()
        cancel = Not ((allowEmpty AndAlso text = String.Empty) OrElse System.Text.RegularExpressions.Regex.IsMatch(text, "^[^@\s]+@[^@\s]+\.[^@\s]+$"))
        If cancel Then SetError(ctl, "Enter a valid e-mail address.") Else ClearError(ctl)
    End Sub

    ''' <summary>A list input of a page: typed text must be one of its items (empty is accepted); else the focus stays (Cancel) and it is marked.</summary>
    Protected Sub GetPageComboValidate(ByVal sender As Object, ByVal label As Control, ByRef cancel As Boolean)
        Dim combo As ComboBox = TryCast(sender, ComboBox)
        cancel = combo IsNot Nothing AndAlso combo.Text <> String.Empty AndAlso combo.FindStringExact(combo.Text) < 0
        If cancel Then SetError(sender, "Choose an item of the list.") Else ClearError(sender)
    End Sub

    ''' <summary>
    ''' A date input (sender): when required it must hold a date; it may not lie before
    ''' notBefore (the joining date for the confirmation date) nor outside minDate/maxDate when
    ''' given. A wrong date keeps the focus (Cancel) and is marked.
    ''' </summary>
    Public Sub DateValidation(ByVal form As Form, ByVal sender As Object, ByRef cancel As Boolean, ByVal required As Boolean, Optional ByVal label As Object = Nothing, Optional ByVal minDate As Object = Nothing, Optional ByVal maxDate As Object = Nothing, Optional ByVal notBefore As Object = Nothing)
        Dim picker As Landevel.UI.XpDateTimePicker2 = TryCast(sender, Landevel.UI.XpDateTimePicker2)
        If picker Is Nothing Then Return
        Dim value As Date = picker.DateValue
        cancel = (required AndAlso value = Date.MinValue) OrElse
                 (notBefore IsNot Nothing AndAlso value < CDate(notBefore)) OrElse
                 (minDate IsNot Nothing AndAlso value < CDate(minDate)) OrElse
                 (maxDate IsNot Nothing AndAlso value > CDate(maxDate))
        If cancel Then SetError(picker, "Enter a valid date.") Else ClearError(picker)
    End Sub

    ''' <summary>Lets the user choose a picture file and shows it on pic (field names where it is stored).</summary>
    Protected Sub LoadPictureToPictureBox(ByVal pic As Object, ByVal field As Object)
        Using dlg As New OpenFileDialog
            dlg.Filter = "Pictures|*.bmp;*.jpg;*.jpeg;*.gif;*.png|All files|*.*"
            If dlg.ShowDialog(Me) = DialogResult.OK Then pic.Image = System.Drawing.Image.FromFile(dlg.FileName)
        End Using
    End Sub

    ''' <summary>Takes the picture off pic.</summary>
    Protected Sub DeletePhoto2(ByVal pic As Object)
        pic.Image = Nothing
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
        Select Case keyCode
            Case Keys.Control Or Keys.A
                _Save()
            Case Keys.Alt Or Keys.D
                _Delete()
            Case Keys.Alt Or Keys.C
                _CreateNew()
            Case Keys.Escape
                _Close()
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyCode)
        End Select
        Return True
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
        MyBase.WndProc(m)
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

    Private Sub cmdEnterUDFData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnterUDFData.Click
        UDFEntry()
    End Sub
    Private Sub cmdCreateUDFField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateUDFField.Click
        UDFCreation()
    End Sub
End Class
End Namespace
