' Edits one work centre master: its name, description, capacity and shift boxes, an outsourced
' flag, and a grid of machine rows. On load the form takes an id handed over through
' gPrivate.WorkingBay, or the create flags, and fills the under-view combo.
' cmbUnderView_SelectedIndexChanged then either loads the stored work centre by id or starts a
' blank one through CreateNew. The work centre held in the workcenter field is shared by all
' handlers. MapDetails copies it to the boxes, the name, description and outsourced handlers push
' edits back into it, and Save runs ValidateChildren before storing it. After a save,
' AfterMasterSave2 refreshes the combo, the other open master screens and the grid.
Imports BELMEVEL.MultiDataGridExtension
Imports System.ComponentModel

Partial Public Class frmWorkCenter
    Inherits MasterBaseNew
    Implements IDataEntry, IWindowID, IMultiUserSecurity
    ''' <summary>
    ''' True once the name typed matches an existing work centre in the under-view list.
    ''' </summary>
    Private ItemInList As Boolean
    ''' <summary>True after a new entry is saved, until the under-view list is refilled.</summary>
    Private NewAndDirty As Boolean

    ''' <summary>
    ''' Holds a blank work centre until a selection replaces it with GetWorkCenterById, or CreateNew
    ''' replaces it with another blank one. Every handler below reads and writes this one object.
    ''' </summary>
    Private workcenter As IWorkCenter = New WorkCenter()

    ''' <summary>
    ''' Item i of the work centre goes to grid row i + StartRow, so the first item (i = 0) lands on
    ''' row 3, below the header and title rows.
    ''' </summary>
    Private Enum EROW
        ' Row 1 to 2 are not real data rows. Just rows for header and other texts.
        Header = 1
        Title = 2
        ' Real data start here.
        StartRow = 3
    End Enum

    ''' <summary>
    ''' These numbers also fix the grid width: InitExtension sets ColCount to Efficiency, giving 4
    ''' columns, and GridLoad fills them from the machine's first four DB headers in this order.
    ''' </summary>
    Private Enum ECOL
        Machine = 1
        Hours = 2
        Utilization = 3
        Efficiency = 4
    End Enum

#Region " Private Methods "

    ''' <summary>
    ''' Loads the under-view list with work-centre entries through the base form.
    ''' </summary>
    Private Sub FillUnderView()
        MyBase.FillUnderView(FeatureEntryType.E_WorkCenter)
    End Sub

    ''' <summary>
    ''' Picks an entry in the combo, passing the current work centre's name (empty when the field is
    ''' Nothing) and an id; the default -1 passes no id.
    ''' </summary>
    Private Sub FillcmbUnderView(Optional ByVal ID As Int32 = -1)
        MyBase.FillcmbUnderView(FeatureEntryType.E_WorkCenter, If(workcenter IsNot Nothing, workcenter.WorkCenterName, String.Empty), ID)
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from nothing: clear rows, write the header and title rows, set tool tips
    ''' and the drop-down cell type, then one row per item. It reads Count and Machine from
    ''' workcenter, so it must run after that field is replaced.
    ''' </summary>
    Private Sub GridLoad()
        Dim s() As String, i As Int32, dt As DataTable

        ' Clear all rows.
        grd.ClearRows()

        ' Fill Header Rows
        grd.InjectData(mdeHeader.None, 0, Me.ID, Me.Tag, FeatureEntryType.E_WorkCenter, EROW.Header)

        ' Fill Master Name
        grd.SetData(mdeTitle.MasterTitle, EROW.Title, 1, txtWorkCenter.Text)

        ' Fill Grid Cell Context
        ' 1. Fill tool tips for each header
        grd.SetData(mdeTitle.GridToolTips, EROW.Title, 0, GetMachineDBHeaders)
        ' 2. Set Grid Column to Drop Down
        grd.SetCellType(mdeCellType.DropDown, EROW.StartRow, GridExtensions.DataEntryGrid.COL_NAME, 0, 0, 0)

        ' s holds the machine's DB header names. The four SetData calls below read values by s(0)
        ' to s(3), so the header order must match the ECOL column order.
        s = workcenter.Machine.GetDBHeaders
        ' When Count is 0, only the header and title rows are written.
        If workcenter.Count > 0 Then
            ' Load From DB
            For i = 0 To workcenter.Count - 1
                grd.SetData(i + EROW.StartRow, ECOL.Machine, i + 1, workcenter.Machine.GetDBValue(s(0)), workcenter.Machine.ID)
                grd.SetData(i + EROW.StartRow, ECOL.Hours, i + 1, workcenter.Machine.GetDBValue(s(1)), workcenter.Machine.ID)
                grd.SetData(i + EROW.StartRow, ECOL.Utilization, i + 1, workcenter.Machine.GetDBValue(s(2)), workcenter.Machine.ID)
                grd.SetData(i + EROW.StartRow, ECOL.Efficiency, i + 1, workcenter.Machine.GetDBValue(s(3)), workcenter.Machine.ID)
            Next
        End If

        ' Autosize column width
        grd.AutoSizeCol = ECOL.Machine
    End Sub

    ''' <summary>
    ''' Reads the distinct mdl_code values from the Machine table and adds a "Machine ID" column.
    ''' That column is filled by setting each code on a new machine and reading back its ID. Rows
    ''' whose code is null are marked deleted. The primary key moves to the new ID column only when
    ''' the query returned exactly one column.
    ''' </summary>
    Private Function FillMachineDataTable() As DataTable
        Dim dt As DataTable
        Dim m As IMachine

        dt = New DBMisc().GetDataTableSQL("SELECT DISTINCT mdl_code FROM Machine ")

        dt.PrimaryKey = Nothing
        If dt.Columns.Count = 1 Then
            dt.Columns.Add("Machine ID")
            Dim strCode
            Dim i As Int32
            For i = 0 To dt.Rows.Count - 1
                strCode = dt.Rows(i).Item("mdl_code")
                m = GetNewMachine()
                If Not strCode Is Nothing AndAlso Not IsDBNull(strCode) Then
                    m.Code = strCode
                    dt.Rows(i).Item("Machine ID") = m.ID
                Else
                    dt.Rows(i).Delete()
                End If
            Next i
            ' "Machine ID" is Columns(1), so the returned table is keyed by machine id.
            dt.PrimaryKey = New DataColumn() {dt.Columns(1)}
        End If
        Return dt
    End Function

#End Region

#Region " Screen helpers "

    ''' <summary>Tells the screen when the company's features change.</summary>
    Private trackChanges As TrackFeaturesChanges

    ''' <summary>A machine of the Machine table, none picked yet.</summary>
    Private Function GetNewMachine() As IMachine
        Return New Machine()
    End Function

    ''' <summary>The grid columns' tool tips: a machine's DB headers, in column order.</summary>
    Private Function GetMachineDBHeaders() As String()
        ' These are the same headers GridLoad reads through workcenter.Machine, so tool tips and
        ' columns line up.
        Return GetNewMachine().GetDBHeaders()
    End Function

    ''' <summary>Lays the grid out for that kind of entry: the machine columns with their headers.</summary>
    Private Sub InitExtension(ByVal type As EDataEntryType)
        ' ColCount becomes 4, since Efficiency is the highest column number.
        grd.ColCount = ECOL.Efficiency
        grd.SetHeaderName(ECOL.Machine, "Machine")
        grd.SetHeaderName(ECOL.Hours, "Hours")
        grd.SetHeaderName(ECOL.Utilization, "Utilization")
        grd.SetHeaderName(ECOL.Efficiency, "Efficiency")
    End Sub

    ''' <summary>Shows the entry panel and the list of work centres (the name is typed in txtWorkCenter, not the strip's box).</summary>
    Private Sub FillLayoutMain()
        ' The name is typed in txtWorkCenter, so the base form's name box is hidden.
        pnlOuterSub.Visible = True
        pnlMasterName.Visible = True
        MyBase.txtName.Visible = False
    End Sub

    ''' <summary>Sets the mode from the entry on screen: altering a stored one, else creating.</summary>
    Private Sub Init()
        ' Nothing, 0 or a negative ID gives add mode. For example, ID 12 gives Alter, while ID
        ' Nothing becomes 0 through If and gives Create.
        IsAddMode = Not (CInt(If(Me.ID, 0)) > 0)
        ModeCA = If(IsAddMode, eSaveModeType.Create, eSaveModeType.Alter)
    End Sub

    ''' <summary>The work centre stored under that key.</summary>
    Private Function GetWorkCenterById(ByVal id As Integer) As IWorkCenter
        Return New WorkCenter(id)
    End Function

    ''' <summary>Shows in the title whether an entry is being created or which one is shown.</summary>
    Private Sub UpdateStatusBar(ByVal bNew As Boolean, ByVal id As Integer)
        ' For example, bNew False with id 12 shows "Display / Edit Mode (12)".
        Title = If(bNew, "Create Mode", "Display / Edit Mode (" & id & ")")
    End Sub

    ''' <summary>Saves a copy of the work centre under newName.</summary>
    Private Function InSaveQuery(ByVal newName As String) As Boolean
        ' A name refused by SetWorkCenterName returns False before anything is saved.
        If Not workcenter.SetWorkCenterName(newName) Then Return False
        workcenter.SaveAs(newName)
        Return True
    End Function

    ''' <summary>Refuses the name typed (blank or another work centre's): the box keeps the focus.</summary>
    Private Sub NonExistingNameError(ByVal e As CancelEventArgs, ByVal ctl As Control)
        e.Cancel = True
        NotifyUser("This name is empty or is taken by another work centre.", ctl, True)
    End Sub

    ''' <summary>Tells the user the value typed cannot be taken.</summary>
    Private Sub NotifyAlreadyTaken(ByVal e As CancelEventArgs, ByVal ctl As Control)
        ' e.Cancel is left alone, so focus moves on. Callers put the old value back themselves.
        NotifyUser("This value cannot be taken.", ctl, False)
    End Sub

    ''' <summary>Asks for a name and shows the master of that kind with it.</summary>
    Private Sub MySearchMaster(ByVal type As FeatureEntryType)
        ' An empty reply, which is also what InputBox returns on Cancel, leaves the screen
        ' unchanged.
        Dim name As String = InputBox("Name", Text)
        If name = "" Then Return
        MyBase.FillUnderView(type)
        For Each r As DataRow In CType(cmbUnderView.DataSource, DataTable).Rows
            ' The match ignores case and the first matching row wins. With no match, the list is
            ' refilled but nothing else changes.
            If String.Compare(Convert.ToString(r("Name")), name, True) = 0 Then
                FillcmbUnderView(CInt(r("ID")))
                cmbUnderView_SelectedIndexChanged(cmbUnderView, EventArgs.Empty)
                Return
            End If
        Next
    End Sub

    ''' <summary>The other open master screens refresh their lists (they may list masters of that kind).</summary>
    Private Sub SetUnderViewOfChild(ByVal type As FeatureEntryType)
        ' Each open form other than this one that derives from MasterBaseNew is told to
        ' SynchronizeData.
        For Each frm As Form In Application.OpenForms
            If frm IsNot Me AndAlso TypeOf frm Is MasterBaseNew Then CType(frm, MasterBaseNew).SynchronizeData()
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Order matters here. The layout comes first, then an entry is chosen, and Init runs last so
    ''' that IsAddMode reflects the ID set by the branches below.
    ''' </summary>
    Private Sub frmWorkCenter_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        InitExtension(EDataEntryType.Type1)
        grd.ColorAlternatingRows = True


        FillLayoutMain
        ' An id handed over by another screen takes priority over create mode. It is reset to -1
        ' straight after use, so a screen opened later does not pick it up again.
        If gPrivate.WorkingBay.UnderViewID > 0 Then
            ' Load the Control Panel
            FillUnderView()
            FillcmbUnderView(gPrivate.WorkingBay.UnderViewID)
            gPrivate.WorkingBay.UnderViewID = -1
            ' A Tag above 0 means a stored entry, and text starting with MSG_NEW means a new-entry
            ' placeholder; either way the selection handler loads or creates. Otherwise only the
            ' ID is taken from the Tag and nothing is loaded.
            If cmbUnderView.Tag > 0 OrElse cmbUnderView.Text.StartsWith(MSG_NEW) Then
                cmbUnderView_SelectedIndexChanged(eventSender, eventArgs)
            Else
                Me.ID = cmbUnderView.Tag
                ItemInList = False
            End If
        ElseIf gPrivate.CreateMode = True OrElse gPrivate.WorkingBay.bNew = True Then
            ' Load the Control Panel
            FillUnderView()
            ' Add a new master name if the name does not exist in the View List
            FillcmbUnderView()
            ' Same test as in the branch above, after the combo is filled without an id.
            If cmbUnderView.Tag > 0 OrElse cmbUnderView.Text.StartsWith(MSG_NEW) Then
                cmbUnderView_SelectedIndexChanged(eventSender, eventArgs)
            Else
                Me.ID = cmbUnderView.Tag
            End If
        End If

        ' track feature changes
        trackChanges = New TrackFeaturesChanges(Me)

        Init()
    End Sub

    ''' <summary>
    ''' Takes the chosen id from the combo's Tag. A positive id loads that work centre, maps it,
    ''' refreshes the combo if a save just happened, then updates the title, grid and tool tip. A
    ''' MSG_NEW placeholder starts a blank entry instead. NewAndDirty is cleared on every call.
    ''' </summary>
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' If this is not acceptable then you may never attempt to change index
        ' otherwise you loose the index of the dropdown list.
        Me.ID = cmbUnderView.Tag
        ItemInList = False

        If Me.ID > 0 Then
            workcenter = GetWorkCenterById(Me.ID)
            MapDetails()

            ' Save sets NewAndDirty, so the first selection after a save refills the combo once
            ' with this id, and the new entry shows in the list.
            If NewAndDirty Then
                FillcmbUnderView(Me.ID)
            End If

            UpdateStatusBar(False, Me.ID)

            GridLoad()
            ToolTip1.SetToolTip(pnlOuterSub, Me.ID.ToString)

        ElseIf cmbUnderView.Text.StartsWith(MSG_NEW) Then
            CreateNew()
        End If

        NewAndDirty = False
    End Sub

    Private Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
    End Sub

    Private Sub CancelEntry() Implements IDataEntry.CancelEntry
    End Sub

    Private Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub

    Private Sub PrintPreview() Implements IDataEntry.PrintPreview
    End Sub

    ''' <summary>
    ''' Replaces the held work centre with a blank one and maps its defaults into the boxes, which
    ''' clears the previous entry from screen, before the base form's create steps.
    ''' </summary>
    Public Sub CreateNew() Implements IDataEntry.CreateNew
        workcenter = New WorkCenter()
        MapDetails()
        MyBase.CreateNew()
    End Sub

    Private Function InternalSave() As Boolean

    End Function

    Private Function InternalSaveAs(ByVal newName As String) As Boolean
        Return InSaveQuery(newName)
    End Function

    ''' <summary>
    ''' Copies every field of workcenter into the controls. It must follow each replacement of
    ''' workcenter, or the boxes show the old entry. Non-string properties reach Text through VB's
    ''' implicit conversion.
    ''' </summary>
    Private Sub MapDetails()
        With workcenter
            pnlMasterName.Visible = True
            txtWorkCenter.Text = .WorkCenterName
            txtDescription.Text = .Description
            txtEffectiveCapacity.Text = .EffectiveCapacity
            txtOverloaded.Text = .Overloaded
            txtOvertime.Text = .Overtime
            txtNumberOfShifts.Text = .NumberOfShifts
            txtHrsPerShift.Text = .HoursPerShift
            txtStartTime.Text = .ShiftStartTime
            chkOutsourced.Checked = .Outsourced
        End With
    End Sub

    ''' <summary>
    ''' For example, a name of "  " trims to "", so a balloon is shown, False is returned and
    ''' nothing is stored. Otherwise the entry is stored, its new key becomes Me.ID, and NewAndDirty
    ''' marks the combo for a refill.
    ''' </summary>
    Public Function Save() As Boolean Implements IDataEntry.Save
        ' The fields hand their values to the work centre as they are left (their Validating handlers).
        ValidateChildren()
        If workcenter.WorkCenterName.Trim() = "" Then
            ShowRequiredFieldErrorBalloon(txtWorkCenter)
            Return False
        End If
        ClearError(txtWorkCenter)
        workcenter.Save()
        ' The cast requires workcenter to be the concrete WorkCenter class; any other IWorkCenter
        ' would throw InvalidCastException here.
        LastSavedRecordID = CType(workcenter, WorkCenter).XWorkCenter
        Me.ID = LastSavedRecordID
        NewAndDirty = True
        Return True
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        ' Uses the name in the box, not the name currently held by the work centre.
        Return InternalSaveAs(txtWorkCenter.Text)
    End Function

    Private Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' XWorkCenter 0 means the entry was never stored, so there is nothing to delete.
        If CType(workcenter, WorkCenter).XWorkCenter = 0 Then Return
        workcenter.Delete()
    End Sub

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
    End Function

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        Return MultiUserSecurity.E_WorkCenter
    End Function

    ''' <summary>
    ''' If the box is blank, the stored name is put back, since the Or test holds whenever Text is
    ''' not Nothing. A changed name goes to SetWorkCenterName: if accepted, the combo is refilled to
    ''' show it; if refused, validation is cancelled with a balloon. An unchanged trimmed name does
    ''' nothing.
    ''' </summary>
    Private Sub txtWorkCenter_Validating(ByVal eventSender As Object, ByVal e As CancelEventArgs) Handles txtWorkCenter.Validating
        If txtWorkCenter.Text.Trim = Nothing Then
            If ItemInList = True OrElse txtWorkCenter.Text IsNot Nothing Then
                txtWorkCenter.Text = workcenter.WorkCenterName
            End If
        Else
            If txtWorkCenter.Text.Trim <> workcenter.WorkCenterName Then
                If workcenter.SetWorkCenterName(txtWorkCenter.Text.Trim) Then
                    Me.FillcmbUnderView()
                Else
                    NonExistingNameError(e, txtWorkCenter)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A refused description does not cancel validation. The box just reverts to the stored value.
    ''' </summary>
    Private Sub txtDescription_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtDescription.Validating
        If txtDescription.Text.Trim = Nothing Then
            If ItemInList = True OrElse txtDescription.Text IsNot Nothing Then
                txtDescription.Text = workcenter.Description
            End If
        ElseIf txtDescription.Text.Trim <> workcenter.Description Then
            If Not workcenter.SetDescription(txtDescription.Text.Trim) Then
                NotifyAlreadyTaken(e, txtDescription)
                txtDescription.Text = workcenter.Description
            End If
        End If
    End Sub

    ''' <summary>
    ''' A refused flag is reverted rather than kept, and focus is free to move.
    ''' </summary>
    Private Sub chkOutsourced_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles chkOutsourced.Validating
        If chkOutsourced.Checked <> workcenter.Outsourced Then
            If Not workcenter.SetOutsourced(chkOutsourced.Checked) Then
                NotifyAlreadyTaken(e, chkOutsourced)
                chkOutsourced.Checked = workcenter.Outsourced
            End If
        End If
    End Sub

    ''' <summary>
    ''' A blank box is refilled from the work centre. A changed non-blank value is not passed to the
    ''' work centre by this handler, and the same holds for the four shift handlers below.
    ''' </summary>
    Private Sub txtOverloaded_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtOverloaded.Validating
        If txtOverloaded.Text.Trim = Nothing Then
            If ItemInList = True OrElse txtOverloaded.Text IsNot Nothing Then
                txtOverloaded.Text = workcenter.Overloaded
            End If
        ElseIf txtOverloaded.Text.Trim <> workcenter.Overloaded Then
        End If
    End Sub

    Private Sub txtOvertime_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtOvertime.Validating
        If txtOvertime.Text.Trim = Nothing Then
            If ItemInList = True OrElse txtOvertime.Text IsNot Nothing Then
                txtOvertime.Text = workcenter.Overtime
            End If
        ElseIf txtOvertime.Text.Trim <> workcenter.Overtime Then
        End If
    End Sub

    Private Sub txtNumberOfShifts_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtNumberOfShifts.Validating
        If txtNumberOfShifts.Text.Trim = Nothing Then
            If ItemInList = True OrElse txtNumberOfShifts.Text IsNot Nothing Then
                txtNumberOfShifts.Text = workcenter.NumberOfShifts
            End If
        ElseIf txtNumberOfShifts.Text.Trim <> workcenter.NumberOfShifts Then
        End If
    End Sub

    Private Sub txtHrsPerShift_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtHrsPerShift.Validating
        If txtHrsPerShift.Text.Trim = Nothing Then
            If ItemInList = True OrElse txtHrsPerShift.Text IsNot Nothing Then
                txtHrsPerShift.Text = workcenter.HoursPerShift
            End If
        ElseIf txtHrsPerShift.Text.Trim <> workcenter.HoursPerShift Then
        End If
    End Sub

    Private Sub txtStartTime_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtStartTime.Validating
        If txtStartTime.Text.Trim = Nothing Then
            If ItemInList = True OrElse txtStartTime.Text IsNot Nothing Then
                txtStartTime.Text = workcenter.ShiftStartTime
            End If
        ElseIf txtStartTime.Text.Trim <> workcenter.ShiftStartTime Then
        End If
    End Sub

    Protected Overrides Sub ShowSearchMaster()
        MySearchMaster(FeatureEntryType.E_WorkCenter)
    End Sub

    ''' <summary>
    ''' The base steps run first. Then the combo, the other open screens, the grid and the tool tip
    ''' are refreshed, the last showing the id just saved.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
        MyBase.AfterMasterSave2(e)
        Call FillcmbUnderView()
        Call SetUnderViewOfChild(FeatureEntryType.E_WorkCenter)
        Call GridLoad()
        ToolTip1.SetToolTip(pnlOuterSub, Me.ID.ToString)
    End Sub

    Private Sub UpdateGridWithNewDataTables(ByVal updatedID As Int32)
    End Sub

    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys) Handles grd.CurrentCellAltKeyDown
    End Sub

    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.CurrentCellKeyDown
    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Int32, ByRef colIndex As Int32, ByVal value As String, ByVal ID As Int32, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
    End Sub

    Private Function ValidateGrid(ByRef dRow As Int32, ByRef dCol As Int32, ByVal sValue As String, ByVal iID As Int32) As Boolean
    End Function

    Private Function CheckDuplicateMachineNameInGrid() As Boolean
    End Function

    Private Sub CalculateEffectiveCapacity()
    End Sub

    Private Sub frmWorkCenter_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Int32, ByRef colIndex As Int32, ByVal value As String, ByVal ID As Int32) Handles grd.ValidateCellOnLostFocus
    End Sub
End Class
