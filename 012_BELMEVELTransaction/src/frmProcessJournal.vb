' Declares a voucher-entry form that derives from frmVoucherBase and implements ITransaction,
' BELMEVEL.IWindowID and BELMEVEL.ITrackFeatures. It carries two data-entry grids, grd1 and grd2,
' whose column positions are fixed by the PROCESS_JRNL and eCol enums, with separate key,
' cell-activation and cell-validation handlers for each grid. It overrides the base form's Save,
' Delete, Memorize, LoadVoucher, AfterMasterSave2 and ProcessCmdKey. Four constructors open it
' either from an existing voucher ID, optionally marked as memorized with a date, or from a
' voucher-type abbreviation and ID with an optional voucher date.
#Region "Imports"

Imports BELMEVEL.SmartList
Imports DRADEREL
Imports DRADEREL.AccountMasters
Imports DRADEREL.InventoryMasters
Imports GridExtensions
Imports System.ComponentModel
Imports BELMEVEL.Transaction.Controllers
Imports DRADEREL.MasterBS
Imports DRADEREL.VoucherMaster
Imports DRADEREL.Vouchers
Imports DRADEREL.AccountMasterBS

#End Region

Partial Public Class frmProcessJournal : Inherits frmVoucherBase : Implements ITransaction, BELMEVEL.IWindowID, BELMEVEL.ITrackFeatures

#Region "Variable Declaration"

    Private Const V_AMOUNTROW As String = "AmountRow"

    'This enum is used for indexing of columns for grd2
    Private Enum eCol
        ''' <summary>
        ''' Every member has an explicit value, so the column indexes 0 to 7 stay the same even if
        ''' members are reordered or inserted.
        ''' </summary>
        Hidden = 0
        ProductName = 1
        Godown = 2
        Batch = 3
        MfgDate = 4
        ExpiryDate = 5
        Quantity = 6
        Amount = 7
    End Enum

    'This enum is used for indexing of columns for grd1
    Private Enum PROCESS_JRNL
        ''' <summary>
        ''' Values start at 11 rather than 0, so these are absolute grd1 column indexes 11 to 14,
        ''' not offsets from the first column.
        ''' </summary>
        ItemName = 11
        Quantity = 12
        Rate = 13
        Amount = 14
    End Enum
    Private ActiveGrid As String
    Private bIscontinue As Boolean
    Private ItemRows As Integer
    ''' <summary>
    ''' Const members are implicitly Shared, so this value of 4 is fixed at compile time and is the
    ''' same for every instance of the form.
    ''' </summary>
    Private Const iStartRow As Integer = 4
    Private dtItemName As DataTable
    Private Const S_ACTROW As String = "Actual Row"
    Private bWhileSaving As Boolean
    Private ProcessJournalObject As DRADEREL.ProcessJournal
    Private IsMemorizedEntry As Boolean
    Private hasDataManupulated As Boolean
#End Region

#Region "Constructors"

    ''' <summary>
    ''' When the caller omits MemorizeDate, Nothing for a Date parameter gives the type's default
    ''' value, Date.MinValue, not a null.
    ''' </summary>
    Public Sub New(ByVal iVouchersID As Integer, ByVal bMemorizedDocument As Boolean, Optional ByVal MemorizeDate As Date = Nothing)
    End Sub

    Public Sub New(ByVal iVouchersID As Integer)
    End Sub

    ''' <summary>
    ''' This overload and the next one differ only by the voucherDate argument, so a caller that has
    ''' no date uses this one.
    ''' </summary>
    Public Sub New(ByVal laVoucherTypeAbbr As String, ByVal laVoucherTypeID As Integer)
    End Sub

    Public Sub New(ByVal laVoucherTypeAbbr As String, ByVal laVoucherTypeID As Integer, ByVal voucherDate As Date)
    End Sub

#End Region

#Region "Methods"

#Region "Virtual Methods"
    ''' <summary>
    ''' Overrides the base form's post-save hook and receives the base's MasterSaveEventArgs.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
    End Sub

#End Region

    Private Sub BeforeLoad(ByVal voucherDate As Date)
    End Sub

    Private Sub CheckSequenceInInventoryAllocationList()
    End Sub

#Region "Private Methods"

    Protected Overrides Sub Delete()
    End Sub
    ''' <summary>
    ''' dRow is passed ByRef, so the caller's row variable can be changed by this call.
    ''' </summary>
    Private Function DisplayItemAllocationForm(ByRef dRow As Integer, _
                                 ByVal IA As DRADEREL.InventoryAllocation, ByVal grd As DataEntryGrid, ByVal GodownID As Integer) As Boolean
        ' The result is always False for every input.
        Return False
    End Function

    Private Sub DisplayNewVoucherNumber()
    End Sub

    Private Function DisplaySerialNoForm(ByVal IA As InventoryAllocation) As Boolean
        ' Returning Nothing from a Boolean function yields False, so every call returns False.
        Return Nothing
    End Function

    Private Sub DisplayUnitsForm(ByVal IA As InventoryAllocation)
    End Sub

    Private Function GetStockItemDataTable() As DataTable
        Return Nothing
    End Function

    ''' <summary>
    ''' Bound to ITransaction.EmptyFill, so callers that hold the form through that interface reach
    ''' this method.
    ''' </summary>
    Public Sub EmptyFill() Implements ITransaction.EmptyFill
    End Sub

    Private Sub emptyMemorize()
    End Sub

    ''' <summary>
    ''' Bound to ITrackFeatures.FeaturesChanged, so code that holds the form through that interface
    ''' calls it when features change.
    ''' </summary>
    Public Sub FeaturesChanged() Implements BELMEVEL.ITrackFeatures.FeaturesChanged
    End Sub

    Private Sub FillData()
    End Sub

    Private Sub FillItemDetails(ByVal IAL As List(Of InventoryAllocation), ByVal GrdClass As GridExtensions.DataEntryGrid)
    End Sub

    Private Sub PopulateOrderNumberCombo()
    End Sub

    Private Sub PopulateItemNameQuantiyRoutingNo()
    End Sub

    Private Sub PopulateSequenceCombo()
    End Sub

    Private Sub PopulateProjectDataTable()
    End Sub

    Private Sub FillVouchersDetails()
    End Sub

    Private Function GetBatchAllocationObject(ByVal iRow As Integer, ByVal GrdClass As DataEntryGrid) As BatchAllocation
        Return Nothing
    End Function

    Private Sub GetDefaultBatchAllocation(ByVal IA As InventoryAllocation, ByVal iRow As Integer, ByVal GrdClass As DataEntryGrid)
    End Sub

    Private Function GetGodownsDataTable(ByVal IA As InventoryAllocation) As System.Data.DataTable
        Return Nothing
    End Function
    Private Function GetInList(ByVal IA As InventoryAllocation) As Boolean
        ' Nothing converts to False for a Boolean return.
        Return Nothing
    End Function

    Private Function GetInventoryObject(ByVal iRow As Integer, ByVal GrdClass As DataEntryGrid) As InventoryAllocation
        Return Nothing
    End Function

    Private Function GetItemRow(ByVal dRow As Integer, ByVal grd As GridExtensions.DataEntryGrid) As Integer
        ' Nothing converts to 0 for an Integer return, so callers always get row index 0.
        Return Nothing
    End Function
    Private Function GetOutList(ByVal IA As InventoryAllocation) As Boolean
        ' Nothing converts to False for a Boolean return.
        Return Nothing
    End Function

    Private Function GetRateofItem(ByVal ItemID As Integer) As Decimal
        ' Nothing converts to 0D for a Decimal return, so every item ID gives a rate of zero.
        Return Nothing
    End Function
    Private Sub RemoveUnnecessaryInventoryTagsForProceeJournal(ByVal IAL As InventoryAllocations)
    End Sub

    Private Sub GetProcessJournalObject()
    End Sub

    ''' <summary>
    ''' The signature is fixed by BELMEVEL.IWindowID and must keep matching it.
    ''' </summary>
    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        ' The result is a null String reference, not an empty string, so a caller that calls a
        ' method on the ID gets a NullReferenceException.
        Return Nothing
    End Function
    ''' <summary>
    ''' The third parameter, drow, means this cannot be attached to a KeyDown event directly,
    ''' because relaxed delegates allow fewer parameters, not more. It can only be called
    ''' explicitly.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As Windows.Forms.KeyEventArgs, ByVal drow As Integer)
    End Sub

    ''' <summary>
    ''' GrdName is ByRef, so the method may replace the caller's grid reference, not just change the
    ''' grid.
    ''' </summary>
    Private Sub GridLoad(ByRef GrdName As DataEntryGrid)
    End Sub

    ''' <summary>
    ''' Overloads Overrides replaces only this Integer signature of LoadVoucher, and other base
    ''' overloads stay callable.
    ''' </summary>
    Protected Overloads Overrides Sub LoadVoucher(ByVal iVoucherId As Integer)
    End Sub

    Protected Overrides Sub Memorize()
    End Sub

    ''' <summary>
    ''' Returning False without calling MyBase.ProcessCmdKey tells WinForms the key was not handled
    ''' here, and the base form's shortcut handling is skipped.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Return False
    End Function

    Private Sub RemoveInventoryINTags()
    End Sub

    Protected Overrides Sub Save()
    End Sub
    Private Sub PopulateStatusCombo()
    End Sub

    Private Sub SetDefaultValues()
    End Sub

    ''' <summary>
    ''' GrdClass is ByRef and IA defaults to Nothing, so callers may style a row without giving an
    ''' allocation.
    ''' </summary>
    Private Sub StyleFirstRow(ByVal DROW As Integer, ByRef GrdClass As DataEntryGrid, Optional ByVal IA As InventoryAllocation = Nothing)
    End Sub

    Private Sub StyleSecondRow(ByVal DROW As Integer, ByVal GrdClass As DataEntryGrid, ByVal mType As String)
    End Sub

    Private Function GetSequenceDataTable() As System.Data.DataTable
        Return Nothing
    End Function
    Private Sub UpdateGridWithNewDataTables(ByVal IsGrid1 As Boolean, ByVal IsStockItem As Boolean)
    End Sub

    Private Sub UpdateItemRowsAfterCtrlEnter(ByVal rowIndex As Integer, ByVal ID As Integer, ByVal bIsGrid1 As Boolean)
    End Sub
    ''' <summary>
    ''' The Description attribute is applied with an empty string.
    ''' </summary>
    <Description("")> _
    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer, ByVal bIsGrid1 As Boolean) As Boolean
        ' Nothing converts to False, so the validation result is False whatever the row, column or
        ' value.
        Return Nothing

    End Function
#End Region

#Region "Events"
    ''' <summary>
    ''' Setting e.Cancel to True in this CancelEventArgs keeps the form open.
    ''' </summary>
    Private Sub frmProcessJournal_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub frmProcessJournal_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub frmProcessJournal_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub cmbProject2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    ''' <summary>
    ''' Setting e.Cancel in a Validating handler keeps focus in the control until the value is
    ''' accepted.
    ''' </summary>
    Private Sub cmbProject2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtVoucherNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtVoucherNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub DTP_VoucherDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub DTP_VoucherDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub grd2_CurrentCellActivated(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub grd2_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)
    End Sub
    Private Sub grd2_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub grd1_CurrentCellActivated(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub grd1_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub grd1_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)
    End Sub
    ''' <summary>
    ''' rowIndex, colIndex and Cancel are ByRef, so the handler can redirect the next cell or veto
    ''' the edit, which the caller then sees.
    ''' </summary>
    Private Sub grd1_ValidateCell1(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
    End Sub
    Private Sub grd2_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
    End Sub
    Private Sub grd1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub grd2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    ''' <summary>
    ''' Unlike ValidateCell, this lost-focus variant has no Cancel argument, so it cannot veto the
    ''' edit.
    ''' </summary>
    Private Sub grd2_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
    End Sub

    Private Sub grd1_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
    End Sub

    Private Sub txtNarration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub pnlNarration_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub
    Private Sub cboOrderNumber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cboOrderNumber_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub cboSequenceNumber_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub FillBOMAsPerSequenceNo()
    End Sub
#End Region

#End Region

End Class
