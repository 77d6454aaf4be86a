' Maintains the records of the NatureOfGoods table, each made of three text boxes and a grid of
' rate rows, with a picker listing the saved records by name. On load the form sets up the grid,
' fills the picker and clears itself for a new record. Picking an entry loads that record and
' switches the form to alter mode. Save passes the current ID, which is 0 while the record is
' unsaved, and keeps the ID it gets back. The mLoadingData flag keeps the picker's handler quiet
' while the list is rebound.
Option Strict Off
Option Explicit On

Imports BELMEVEL.Interfaces
Partial Public Class frmNatureOfGoods
    Inherits MasterBaseNew
    Implements IDataEntry, Interfaces.IWindowID

    Private dtNatureOfGoods As DataTable

    ''' <summary>The table of the records (its rates in NatureOfGoodsRate).</summary>
    Private Const Table As String = "NatureOfGoods"

    ''' <summary>The record's text fields (box txtX: column X of the table).</summary>
    Private ReadOnly Property Fields As Control()
        Get
            ' A fresh array is built on each call, always in this order, so Clear, Save and Show
            ' all receive the same boxes in the same positions.
            Return New Control() {txtName, txtSection, txtPaymentCode}
        End Get
    End Property
    ''' <summary>
    ''' These are the grid columns of a rate row, numbered from 1. The same enum type goes to
    ''' InitializeGrid, Save and Show, so all three share one column layout.
    ''' </summary>
    Private Enum ECOL
        CollecteeType = 1
        ApplicableFrom = 2
        ExemptionLimit = 3
        Rate = 4
    End Enum

    Private Const HeaderRow As Integer = 1

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "IWindowId Implementation"

    Public Function GetWindowID() As String Implements Interfaces.IWindowID.GetWindowID
    End Function

#End Region

#Region " IDataEntry Implementation "

    Public Sub CancelEntry() Implements Interfaces.IDataEntry.CancelEntry
    End Sub

    Public Sub CreateNew() Implements Interfaces.IDataEntry.CreateNew
        StatutoryMasterRows.Clear(Fields, grd)
        ' ID 0 marks an unsaved record: DeleteEntry then does nothing, and Save passes 0.
        ID = 0
        cmbUnderView.SelectedIndex = -1
    End Sub

    Public Sub DeleteEntry() Implements Interfaces.IDataEntry.DeleteEntry
        If Val(ID) = 0 Then Return
        StatutoryMasterRows.Delete(Table, CInt(ID))
        FillUnderViewCombo()
    End Sub

    Public Sub PrintDirect() Implements Interfaces.IDataEntry.PrintDirect
    End Sub

    Public Sub PrintPreview() Implements Interfaces.IDataEntry.PrintPreview
    End Sub

    Public Function Save() As Boolean Implements Interfaces.IDataEntry.Save
        ' Trim makes a name of only spaces count as missing, and Save returns False without
        ' writing anything.
        If Trim(txtName.Text) = "" Then
            ShowRequiredFieldErrorBalloon(txtName)
            Return False
        End If
        ClearError(txtName)
        ' Val turns ID into a number, giving 0 for a new record. The returned ID is kept, so later
        ' saves from this form pass it.
        ID = StatutoryMasterRows.Save(Table, CInt(Val(ID)), Fields, grd, GetType(ECOL))
        FillUnderViewCombo()
        Return True
    End Function

    Public Function SaveAs() As Boolean Implements Interfaces.IDataEntry.SaveAs
    End Function

    Public Sub SynchronizeData() Implements Interfaces.IDataEntry.SynchronizeData
    End Sub

    Public Sub FeaturesChanged() Implements Interfaces.IDataEntry.FeaturesChanged
    End Sub

#End Region

#Region " Form Events "

    Private Sub frmNatureOfGoods_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeGrid()
        FillUnderViewCombo()
        CreateNew()
    End Sub
#End Region

#Region " Control Events "

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged
        ' Returns while the list is being rebound, while the picker is empty, or when the selected
        ' value is not a number, so only a real pick loads a record.
        If mLoadingData OrElse cmbUnderView.SelectedIndex < 0 OrElse Not IsNumeric(cmbUnderView.SelectedValue) Then Return
        FillNatureOfGoodsData(CStr(cmbUnderView.SelectedValue))
    End Sub
#End Region

#Region " Helper Functions "

    ''' <summary>The saved records, to pick one for altering (the one on screen selected).</summary>
    Private Sub FillUnderViewCombo()
        ' Set so that the selection changes caused by the rebinding below do not reload a record
        ' through the change handler.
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

    Private Sub FillNatureOfGoodsData(ByVal NatureOfGoodsID As String)
        StatutoryMasterRows.Show(Table, CInt(NatureOfGoodsID), Fields, grd, GetType(ECOL))
        ' Set only after the record is shown, so a following Save or DeleteEntry uses this
        ' record's ID.
        ID = CInt(NatureOfGoodsID)
        ModeCA = eSaveModeType.Alter
        IsAddMode = False
    End Sub

#End Region


End Class
