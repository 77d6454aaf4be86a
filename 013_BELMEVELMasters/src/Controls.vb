' Three master-data forms each edit rows of one table, a text record plus a grid of dated rates,
' and hand all storage and grid work to StatutoryMasterRows, passing the table name, the boxes
' from Fields, the grid and the form's ECOL enum. On load each form builds the grid from ECOL,
' binds cmbUnderView to the saved records and clears to a new entry. Picking a record in that list
' loads it and puts the form in alter mode with its ID. Save checks the name, stores the record,
' keeps the returned ID and rebinds the list. The mLoadingData flag, set while the list is
' rebound, keeps the selection handler from loading a record during binding.
Imports System.ComponentModel.Design
Imports System.Data
Imports System.Drawing.Design
Imports System.Windows.Forms
Imports System.Windows.Forms.Design

Partial Public Class frmDeducteeType
    Inherits MasterBaseNew
    Implements IDataEntry, Utility.IWindowID

    Private dtCollecteeType As DataTable

    ''' <summary>The table of the records (its rates in DeducteeTypeRate).</summary>
    Private Const Table As String = "DeducteeType"

    ''' <summary>The record's text fields (box txtX: column X of the table).</summary>
    Private ReadOnly Property Fields As Control()
        Get
            ' A new array is built on each call, and the helper receives the boxes in this order.
            Return New Control() {txtName, txtResidentialStatus, txtDeducteeStatus}
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Private to this form; the other two forms each declare their own HeaderRow with the same
    ''' value of 1, so changing one leaves the others as they are.
    ''' </summary>
    Private Const HeaderRow As Integer = 1
    ''' <summary>
    ''' Rate grid column indices start at 1, so this enum maps no column 0. Each form declares
    ''' its own private ECOL, so renumbering it here affects only this form.
    ''' </summary>
    Private Enum ECOL
        ''' <summary>
        ''' GetType(ECOL) goes to InitializeGrid, Save and Show, so this one enum sets the columns
        ''' the grid is built with and the ones read and written; a change here reaches all three.
        ''' </summary>
        ApplicableFrom = 1
        SurchargeExemptionLimit = 2
        Surcharge = 3
        AddlSurchargeCess = 4
        AddlEducationCess = 5
    End Enum

#Region "Interface Implementation"

    Public Function GetWindowID() As String Implements Utility.IWindowID.GetWindowID
        ' Returns Nothing, so this form supplies no window ID.
        Return Nothing
    End Function

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry
    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
        StatutoryMasterRows.Clear(Fields, grd)
        ' With ID at 0 the next Save passes 0, the value Save and DeleteEntry treat as no record
        ' loaded.
        ID = 0
        ' This raises SelectedIndexChanged, but the handler returns for an index below 0, so
        ' clearing loads nothing.
        cmbUnderView.SelectedIndex = -1
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' Val(ID) is 0 for a new, unsaved entry, so there is nothing to delete.
        If Val(ID) = 0 Then Return
        StatutoryMasterRows.Delete(Table, CInt(ID))
        ' Rebinds the list from the table after the delete.
        FillUnderViewCombo()
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview
    End Sub

    Public Function Save() As Boolean Implements IDataEntry.Save
        ' Trim makes a name of only spaces count as empty: "   " becomes "", and the save is
        ' refused with a balloon on txtName.
        If Trim(txtName.Text) = "" Then
            ShowRequiredFieldErrorBalloon(txtName)
            Return False
        End If
        ClearError(txtName)
        ' A new entry passes 0 and a loaded one passes its ID; the returned value becomes ID,
        ' which FillUnderViewCombo below then selects in the rebuilt list.
        ID = StatutoryMasterRows.Save(Table, CInt(Val(ID)), Fields, grd, GetType(ECOL))
        FillUnderViewCombo()
        Return True
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        ' Save As is not offered; False tells the caller nothing was saved.
        Return False
    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged
    End Sub

#End Region

    Private Sub frmDeducteeType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid needs its ECOL columns before anything is shown in it, and CreateNew runs last
        ' so the form opens on an empty new entry with no list item selected.
        InitializeGrid()
        FillUnderViewCombo()
        CreateNew()
    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged
        ' Skips events raised while the list is rebound, when nothing is selected (as after
        ' CreateNew sets -1), and when the value is not a number, so CInt in the fill method gets
        ' a valid ID; a value of 7 goes on as "7" and back to 7.
        If mLoadingData OrElse cmbUnderView.SelectedIndex < 0 OrElse Not IsNumeric(cmbUnderView.SelectedValue) Then Return
        FillDeducteeTypeData(CStr(cmbUnderView.SelectedValue))
    End Sub

    ''' <summary>The saved records, to pick one for altering (the one on screen selected).</summary>
    Private Sub FillUnderViewCombo()
        ' While True, SelectedIndexChanged events fired by rebinding and reselecting are ignored,
        ' so they do not reload a record over the screen.
        mLoadingData = True
        ' DisplayMember and ValueMember are set before DataSource, so the list binds with Name
        ' shown and ID as each item's value.
        cmbUnderView.DisplayMember = "Name"
        cmbUnderView.ValueMember = "ID"
        cmbUnderView.DataSource = StatutoryMasterRows.List(Table)
        ' With no record loaded nothing is selected; otherwise the current record is reselected by
        ' its ID, such as the one Save just returned.
        If Val(ID) = 0 Then cmbUnderView.SelectedIndex = -1 Else cmbUnderView.SelectedValue = CInt(ID)
        mLoadingData = False
    End Sub

    Private Sub InitializeGrid()
        StatutoryMasterRows.InitializeGrid(grd, GetType(ECOL))
    End Sub

    Private Sub FillDeducteeTypeData(ByVal DeducteeTypeID As String)
        ' The boxes and grid are filled first; only then are ID and alter mode set, so the next
        ' Save passes this ID instead of 0.
        StatutoryMasterRows.Show(Table, CInt(DeducteeTypeID), Fields, grd, GetType(ECOL))
        ID = CInt(DeducteeTypeID)
        ModeCA = eSaveModeType.Alter
        IsAddMode = False
    End Sub

End Class
Partial Public Class frmFBTAssessee
    Inherits MasterBaseNew
    Implements IDataEntry, Utility.IWindowID

    Private dtAssesseeType As DataTable

    ''' <summary>The table of the records (its rates in FBTAssesseeTypeRate).</summary>
    Private Const Table As String = "FBTAssesseeType"

    ''' <summary>The record's text fields (box txtX: column X of the table).</summary>
    Private ReadOnly Property Fields As Control()
        Get
            Return New Control() {txtName, txtResidentialStatus, txtCollecteeStatus}
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Private Const HeaderRow As Integer = 1
    ''' <summary>
    ''' Same layout as the deductee-type grid except that column 2 holds RateOfFBT instead of
    ''' SurchargeExemptionLimit; Surcharge and both cess columns keep indices 3 to 5.
    ''' </summary>
    Private Enum ECOL
        ''' <summary>
        ''' As in the deductee-type form, this enum's type goes to InitializeGrid, Save and Show, so
        ''' column 2 here is built, read and written as RateOfFBT.
        ''' </summary>
        ApplicableFrom = 1
        RateOfFBT = 2
        Surcharge = 3
        AddlSurchargeCess = 4
        AddlEducationCess = 5
    End Enum

#Region "Interface Implementation"

    Public Function GetWindowID() As String Implements Utility.IWindowID.GetWindowID
        Return Nothing
    End Function

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry
    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
        StatutoryMasterRows.Clear(Fields, grd)
        ID = 0
        ' The handler ignores this -1, so clearing does not load a record.
        cmbUnderView.SelectedIndex = -1
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' Nothing to delete until a record is loaded or saved.
        If Val(ID) = 0 Then Return
        StatutoryMasterRows.Delete(Table, CInt(ID))
        FillUnderViewCombo()
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview
    End Sub

    Public Function Save() As Boolean Implements IDataEntry.Save
        ' An empty or all-space name stops the save before anything is written.
        If Trim(txtName.Text) = "" Then
            ShowRequiredFieldErrorBalloon(txtName)
            Return False
        End If
        ClearError(txtName)
        ' 0 for a new entry; the returned value becomes ID and is selected in the rebuilt list.
        ID = StatutoryMasterRows.Save(Table, CInt(Val(ID)), Fields, grd, GetType(ECOL))
        FillUnderViewCombo()
        Return True
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        Return False
    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged
    End Sub

#End Region

    Private Sub frmFBTAssessee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Same order as the other forms: grid columns, then the list, then an empty entry.
        InitializeGrid()
        FillUnderViewCombo()
        CreateNew()
    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged
        ' Same guards as the deductee-type form: no load during rebinding, with no selection, or
        ' for a non-numeric value.
        If mLoadingData OrElse cmbUnderView.SelectedIndex < 0 OrElse Not IsNumeric(cmbUnderView.SelectedValue) Then Return
        FillAssesseeTypeData(CStr(cmbUnderView.SelectedValue))
    End Sub

    ''' <summary>The saved records, to pick one for altering (the one on screen selected).</summary>
    Private Sub FillUnderViewCombo()
        ' Keeps the selection handler from loading a record while the list is rebound.
        mLoadingData = True
        cmbUnderView.DisplayMember = "Name"
        cmbUnderView.ValueMember = "ID"
        cmbUnderView.DataSource = StatutoryMasterRows.List(Table)
        If Val(ID) = 0 Then cmbUnderView.SelectedIndex = -1 Else cmbUnderView.SelectedValue = CInt(ID)
        mLoadingData = False
    End Sub

    Private Sub InitializeGrid()
        StatutoryMasterRows.InitializeGrid(grd, GetType(ECOL))
    End Sub

    Private Sub FillAssesseeTypeData(ByVal AssesseeTypeID As String)
        StatutoryMasterRows.Show(Table, CInt(AssesseeTypeID), Fields, grd, GetType(ECOL))
        ID = CInt(AssesseeTypeID)
        ' Alter mode with a non-zero ID makes Save and DeleteEntry act on this record.
        ModeCA = eSaveModeType.Alter
        IsAddMode = False
    End Sub

End Class
Partial Public Class frmFBTCategory
    Inherits MasterBaseNew
    Implements IDataEntry, Utility.IWindowID

    Private dtFBTCategory As DataTable

    ''' <summary>The table of the records (its rates in FBTCategoryRate).</summary>
    Private Const Table As String = "FBTCategory"

    ''' <summary>The record's text fields (box txtX: column X of the table).</summary>
    Private ReadOnly Property Fields As Control()
        Get
            Return New Control() {txtName, txtSection, txtPaymentCode}
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Private Const HeaderRow As Integer = 1
    ''' <summary>
    ''' Here ApplicableFrom is column 2, not 1 as in the other two forms, because
    ''' AssesseeCategory comes first; code copied between forms must use this enum rather than a
    ''' fixed number.
    ''' </summary>
    Private Enum ECOL
        ''' <summary>
        ''' This enum's type goes to the helper as in the other forms, so column 1 here holds
        ''' AssesseeCategory and EligiblePercentage is the last column, 3.
        ''' </summary>
        AssesseeCategory = 1
        ApplicableFrom = 2
        EligiblePercentage = 3
    End Enum

#Region "Interface Implementation"

    Public Function GetWindowID() As String Implements Utility.IWindowID.GetWindowID
        Return Nothing
    End Function

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry
    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
        StatutoryMasterRows.Clear(Fields, grd)
        ID = 0
        ' Ignored by the handler, since the index is below 0.
        cmbUnderView.SelectedIndex = -1
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' Val(ID) of 0 means no saved record is on screen.
        If Val(ID) = 0 Then Return
        StatutoryMasterRows.Delete(Table, CInt(ID))
        FillUnderViewCombo()
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview
    End Sub

    Public Function Save() As Boolean Implements IDataEntry.Save
        If Trim(txtName.Text) = "" Then
            ' A name is required here as in the other two forms.
            ShowRequiredFieldErrorBalloon(txtName)
            Return False
        End If
        ClearError(txtName)
        ' The returned ID replaces 0 after a first save, so later saves and deletes act on the
        ' stored record.
        ID = StatutoryMasterRows.Save(Table, CInt(Val(ID)), Fields, grd, GetType(ECOL))
        FillUnderViewCombo()
        Return True
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        Return False
    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged
    End Sub

#End Region

    Private Sub frmFBTCategory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Grid columns come first, then the list, then CreateNew clears to a new entry.
        InitializeGrid()
        FillUnderViewCombo()
        CreateNew()
    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged
        ' Non-numeric values are skipped so CInt in FillFBTCategoryData gets a number.
        If mLoadingData OrElse cmbUnderView.SelectedIndex < 0 OrElse Not IsNumeric(cmbUnderView.SelectedValue) Then Return
        FillFBTCategoryData(CStr(cmbUnderView.SelectedValue))
    End Sub

    ''' <summary>The saved records, to pick one for altering (the one on screen selected).</summary>
    Private Sub FillUnderViewCombo()
        ' Rebinding and reselecting raise SelectedIndexChanged; this flag makes the handler ignore
        ' them.
        mLoadingData = True
        cmbUnderView.DisplayMember = "Name"
        cmbUnderView.ValueMember = "ID"
        cmbUnderView.DataSource = StatutoryMasterRows.List(Table)
        If Val(ID) = 0 Then cmbUnderView.SelectedIndex = -1 Else cmbUnderView.SelectedValue = CInt(ID)
        mLoadingData = False
    End Sub

    Private Sub InitializeGrid()
        StatutoryMasterRows.InitializeGrid(grd, GetType(ECOL))
    End Sub

    Private Sub FillFBTCategoryData(ByVal FBTCategoryID As String)
        ' Fills the boxes and grid, then records the ID and alter mode so the next Save passes
        ' this ID instead of 0.
        StatutoryMasterRows.Show(Table, CInt(FBTCategoryID), Fields, grd, GetType(ECOL))
        ID = CInt(FBTCategoryID)
        ModeCA = eSaveModeType.Alter
        IsAddMode = False
    End Sub

End Class
