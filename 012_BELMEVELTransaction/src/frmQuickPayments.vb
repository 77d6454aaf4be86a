Imports DRADEREL

<ColorScheme(ENUM_COLORSCHEME.CREDIT_OR_LIABILITY_DUE)> _
    Public Class frmQuickPayments
    Inherits frmVoucherBase
    Implements ITransaction
    Implements IShortcutKeys
    Implements IWindowID
    Implements ITrackFeatures

    Public Sub New(ByVal WindowID As String)
    End Sub
#Region "Declarations"
    Dim OldVoucher As GeneralVoucher
    Dim sWID As String
    Dim drMultiplier As Integer
    Dim voucher As GeneralVoucher

    ''' <summary>
    ''' Each member's value is its position, so Extra = 0, Check = 1 and so on up to AmtToPay = 7.
    ''' Inserting or reordering a member shifts every later value by one.
    ''' </summary>
    Private Enum ECOL
        Extra
        Check
        BillDate
        DueDate
        Vendor
        RefNo
        AmtDue
        AmtToPay
    End Enum
    ''' <summary>
    ''' ColHeader = 0 and StartRow = 1, so a member added between them moves StartRow down.
    ''' </summary>
    Private Enum EROW
        ColHeader
        StartRow
    End Enum
#End Region

#Region "BL"
    Private Sub cboCurrency_ProcessTabKey(ByVal forward As Boolean) Handles cboCurrency.ProcessTabKey
    End Sub
#End Region

#Region "Purpose : To load the Project combobox. "
    Private Sub FillProject()
    End Sub
#End Region
#Region "Fill Payment Account Combo"
    Private Sub FillPaymentAccount()
    End Sub
#End Region

#Region "Fill Party Account Combo"
    Private Sub FillPartyAccount()
    End Sub

#End Region

#Region "Fill Currency"
    Private Sub FillCurrency()
    End Sub
#End Region


#Region "Overridden Methods"

    Protected Sub EmptyFill() Implements ITransaction.EmptyFill
    End Sub

    ''' <summary>
    ''' A call with no argument passes ResetGrid = True.
    ''' </summary>
    Private Sub FillData(Optional ByVal ResetGrid As Boolean = True)
    End Sub

    Private Sub ExecuteOnlyOnce()
    End Sub

    Private Sub RaisePaymentAccountSelectedValueChanged()
    End Sub

    Protected Overrides Sub PreviewVoucher()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Return False
    End Function

    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
    End Sub

    Public Function GetShortcutKeys() As System.Collections.ArrayList Implements IShortcutKeys.GetShortcutKeys
        Return Nothing
    End Function

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Nothing
    End Function

#End Region

#Region "Load Voucher"

    Protected Overrides Sub LoadVoucher(ByVal VouchNo As Integer)
    End Sub

#End Region

#Region "PrivateMethods"

    Private Sub SetCurBalanceOfLedgerCombo(ByVal ID As Integer, ByVal lbl As Label)
    End Sub

    Private Sub DisplayCurrencyForm()
    End Sub

    Private Function GetCurrentVoucherAmount(ByVal ID As Integer) As Decimal
        Return Nothing
    End Function
#End Region
#Region "Data Access"
    Private Sub DisplayNewVoucherNumber()
    End Sub

#End Region
    Private Sub frmQuickPayments_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub
#Region "Properties"
    Protected Sub ConfigureDateControls()
    End Sub
#End Region

    Private Sub frmQuickPayments_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
    End Sub

    Private Sub frmQuickPayments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

#Region "Grid related Events, functions and Procedures"

#Region "Purpose display projects,  amount to pay "
    ''' <summary>
    ''' A call without the second argument passes IsFromLoadVoucher = False.
    ''' </summary>
    Private Sub FillData1(ByVal iVouchersID As Integer, Optional ByVal IsFromLoadVoucher As Boolean = False)
    End Sub

    Protected Overrides Sub Delete()
    End Sub

#End Region

    ''' <summary>
    ''' ExecuteOnlyOnce runs before the currency cache is refreshed, and the event argument e is not
    ''' read here.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
        Me.ExecuteOnlyOnce()
        Alac.Masters.Currency.UpdateCache()
    End Sub

#Region "Validations"
    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, _
        ByVal sValue As String, ByVal iID As Integer) As Boolean
        Return False
    End Function

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus
    End Sub

    Private Sub grd_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles grd.Validating
    End Sub

#End Region

#Region "Par-Grids  Drawcell"
    Private Sub grd_DrawCell(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridDrawCellEventArgs) Handles grd.DrawCell
    End Sub

    Private Sub grd_CurrentCellKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grd.CurrentCellKeyPress
    End Sub
#End Region

#Region "SelectedValueChanged"

    Private Sub cboPaymentAccount_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentAccount.SelectedValueChanged
    End Sub

    Private Sub cboPartyAccount_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPartyAccount.SelectedValueChanged
    End Sub

    Private Sub cboProject_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProject.SelectedValueChanged
    End Sub

    Private Sub cboCurrency_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedValueChanged
    End Sub

    Private Sub dtFilterDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtFilterDate.Validating
    End Sub

    Private Sub dtPaymentDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtPaymentDate.Validating
    End Sub

#End Region

#Region "KeyDown"
    Private Sub meNarration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles meNarration.KeyDown
    End Sub

#End Region

#Region "CheckedChanged"
    Private Sub chkDueDateFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDueDateFilter.CheckedChanged
    End Sub
#End Region

#Region "CellClick"

    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellClick
    End Sub
    Private Sub grd_CheckBoxClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CheckBoxClick
    End Sub

#End Region

#Region "Fill Grid"

    Private Sub GridLoad()
    End Sub

#End Region

    Protected Overrides Sub Save()
    End Sub

#Region "KeyDown"
    Private Sub cboPaymentAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPaymentAccount.KeyDown
    End Sub

    Private Sub cboPartyAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPartyAccount.KeyDown
    End Sub

    Private Sub cboProject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProject.KeyDown
    End Sub

    Private Sub cboCurrency_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCurrency.KeyDown
    End Sub

#End Region

#End Region

    Private Sub PartyPreviousNarration()
    End Sub

    Private Sub VoucherTypePreviousNarration()
    End Sub

    Private Function IsBalanceToBeShownInRed(ByVal dAmount As Decimal, _
    ByVal LedgerID As Integer) As Boolean
        Return False
    End Function

    Private Function IsLedgerOfTypeCashBank(ByVal LedgerID As Integer) As Boolean
        Return False
    End Function

End Class
