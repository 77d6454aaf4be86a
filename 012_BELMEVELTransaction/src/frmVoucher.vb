' A double-entry voucher form: each grid row is one ledger line with a Dr/Cr side, a ledger name
' and an amount in either the debit or the credit column. A Hashtable in the Tag of the row's
' hidden ExtraData cell holds the row's LedgerID and its stock ("IA"), bill ("BA") and cost centre
' ("CA") allocations. On load, the voucher type's kind picks the data provider, the grid gets its
' columns, and either a blank entry or a stored voucher fills the rows. Cell validation drives the
' work: a typed ledger name is looked up and may open the stock items dialog, and an entered
' amount runs the credit limit, bill-wise and cost centre steps. After each change the totals are
' redrawn, and a balancing row is added when debits and credits differ; Save rebuilds a voucher of
' the kind's class from the rows and header fields.
Imports DRADEREL
Imports Xpc = DRADEREL.XMLPayLoadCust
Imports syn = Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Tools
Imports BELMEVEL.UI.Controls
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.SubstitutionRules
Imports Syncfusion.Windows.Forms
Imports Syncfusion
''' <summary>
''' The voucher being edited is held in two places: voucher, the DRADEREL object that Save and
''' Delete act on, and Document, the base form's copy handed to the sub-entry dialogs.
''' LoadVoucher(Object) points both at the loaded object, while Save replaces voucher with a fresh
''' one built from the grid.
''' </summary>
<ColorScheme(ENUM_COLORSCHEME.Fuchsia)> _
Public Class frmVoucher
    Inherits frmVoucherBase
    Implements ITransaction, BELMEVEL.ITrackFeatures, IShortcutKeys, BELMEVEL.IWindowID

#Region "Private Constants"

    Private Const NarrationRow As String = "N"
    Private Const CurBalanceRow As String = "CB"
    Private Const DetailsRow As String = "DETAILS"
    Private Const CostCentre As String = "CC"
    Private Const Billwise As String = "BW"
    Private Const TaxDetail As String = "TCS"
    Private Const BillwiseForTDSDed As String = "BT"
    Private Const InventoryAllocations As String = "IA"
    Private Const VatTaxClassXML As String = "VatTaxClassXML"

    Private Class FormtoIssue
        'constant for FormtoIsssue values
        Public Const CForm As String = "C Form"
        Public Const DForm As String = "D Form"
        Public Const FForm As String = "F Form"
        Public Const HForm As String = "H Form"
        Public Const IForm As String = "I Form"

        ''' <summary>
        ''' A private constructor means the class cannot be created from outside and only carries
        ''' its constants; FormtoReceive below is built the same way.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class
    Private Class FormtoReceive
        'constant for FormtoReceive values
        Public Const E1Form As String = "E1 Form"
        Public Const E2Form As String = "E2 Form"

        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Grid column numbers, starting at 1. InitializeGrid sets ColCount to CreditAmt (9), so this
    ''' order is the grid's column order. ExtraData, Narration and the three Bill columns are
    ''' hidden, which leaves Dr/Cr, Particulars, Debit and Credit on screen.
    ''' </summary>
    Private Enum eCol As Integer
        ExtraData = 1
        DrCr = 2
        Particulars = 3
        Narration = 4
        BillDate = 5
        BillName = 6
        BillAmount = 7
        DebitAmt = 8
        CreditAmt = 9
    End Enum
#End Region

#Region "Private Area"

    ''' <summary>
    ''' The first data row. CalculateDebitCreditTotal, GetPartyAllocationObject and Save scan from
    ''' here to grd.RowCount inclusive, so rows are numbered from 1 and the last index equals
    ''' RowCount.
    ''' </summary>
    Private Const iStartRow As Integer = 1
    ''' <summary>
    ''' EmptyFill starts a blank voucher with this many rows, one per side: the first row takes the
    ''' side VDP.IsFirstEntryDr() gives and the second takes the opposite side.
    ''' </summary>
    Private Const DefaultRows As Integer = 2

    Private Const INTEREST As String = "Interest"
    Private Const ServiceTaxDetails As String = "Service Tax Details"
    Private Const TDSDetails As String = "TDS"
    Private Const BillwiseForTDS As String = "BwTDS"

#End Region

#Region "Private Variables"
    Private IsFromCtrlD As Boolean
    Private TDSDeducteeSpecialRate As Decimal
    Private InsertCreditAdjRowNo As Integer

    Private colWidthIndexer As ArrayList
    Private NotShowServiceTaxBillwiseForm As Boolean
    Private bmp As System.Drawing.Bitmap
    Private bmpStretch As System.Drawing.Bitmap
#End Region

#Region "Public Methods"

    Public Function GetShortcutKeys() As System.Collections.ArrayList Implements IShortcutKeys.GetShortcutKeys
        Return Nothing
    End Function

#End Region

#Region "Prev Detail Variables"
    Private PrevInterestRate As Decimal
    Private PrevInterestToDate As DateTime
#End Region

#Region "Private Variables"

    Private isOpeningBalance As Boolean
    ''' <summary>
    ''' Set to the loaded voucher by LoadVoucher(Object) and replaced by GetVoucherObject on each
    ''' Save; Delete, Memorize and GetPartyLedgerID act on whatever it holds at that moment.
    ''' </summary>
    Private voucher As DRADEREL.GeneralVoucher
    ''' <summary>
    ''' Set only by the constructor that takes a GeneralVoucher; frmVoucher_Load shows this object
    ''' instead of loading by VouchersID.
    ''' </summary>
    Private OldVoucher As DRADEREL.GeneralVoucher

    Private IsMemorizedEntry As Boolean
    Private ftime As Boolean
    Private OldVouchno As Integer
    Private GroupId As Integer
    Private CurrencyID As Integer
    Private TDSTaxLedger As Integer
    Private BankLedgerID As Integer
    Private ChequeAmount As Decimal

    Private ChequeTemplateFilename As String
    Private bIsTcsApplicable As Boolean

#End Region

#Region "Interest form member variables "

    Private InterestParam As InterestParameters

#End Region

    ''' <summary>
    ''' Refreshed from the grid by GetPartyLedgerID at save time. When it is Nothing, the voucher's
    ''' party ID and party name are left as they were.
    ''' </summary>
    Private PartyAllocation As DRADEREL.AccountingAllocation
    Private PartyAmount As Decimal
    Private bIsSingleEntryMode As Boolean
    Private UseSingleEntryModeForPymtRcptContra As Boolean

#Region "ServiceTax"
    Private TaxLedgerID As Integer
#End Region

#Region "VoucherDataProvider Changes"

    ''' <summary>
    ''' Created in OnVoucherTypeChange from the kind. EmptyFill and GetDataTableForLedger call it,
    ''' so OnVoucherTypeChange must run before either of them, and frmVoucher_Load keeps that order.
    ''' </summary>
    Private _VDP As IVoucherDataProvider
    Private mVoucherTypeID As Integer
    Private UName As String
    Private VID As String
    Private bIsAllowToSave As Boolean


#End Region

#Region "Properties"

    ''' <summary>
    ''' A row's hidden data is a Hashtable kept in the Tag of its ExtraData cell, keyed by
    ''' "LedgerID", "IA", "BA" and "CA". The getter gives Nothing for a row whose Tag was never set,
    ''' which is why reads go through GetProperty. Setting it to Nothing clears everything the row
    ''' carried.
    ''' </summary>
    Private Property ExtraData(ByVal rowIndex As Integer) As System.Collections.Hashtable
        Get
            Return CType(grd(rowIndex, eCol.ExtraData).Tag, System.Collections.Hashtable)
        End Get
        Set(ByVal value As System.Collections.Hashtable)
            grd(rowIndex, eCol.ExtraData).Tag = value
        End Set
    End Property

    Private ReadOnly Property GetDrCrDataSource() As System.Collections.Specialized.StringCollection
        Get
            Return Nothing
        End Get
    End Property

    Private Property IsSingleEntryMode() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Private Property VDP() As IVoucherDataProvider
        Get
            Return _VDP
        End Get

        Set(ByVal vdp As IVoucherDataProvider)
            _VDP = vdp
        End Set
    End Property
    ''' <summary>
    ''' Passes straight through to the base property, so this name and MyBase.VoucherTypeID always
    ''' read and write the same value.
    ''' </summary>
    Public Property VoucherTypeID() As Integer
        Get
            Return MyBase.VoucherTypeID
        End Get
        Set(ByVal Value As Integer)
            MyBase.VoucherTypeID = Value
        End Set
    End Property

#End Region

#Region "Constructor"

    ''' <summary>
    ''' When bMemorizedDocument is set, iVouchersID is a MemorizedDocuments ID, and that row's
    ''' VoucherID is looked up first. The voucher ID found, or iVouchersID itself otherwise, then
    ''' goes to the single-argument constructor, which reads the voucher's type.
    ''' </summary>
    Public Sub New(ByVal iVouchersID As Integer, ByVal bMemorizedDocument As Boolean, ByVal bDummyAddMode As Boolean, Optional ByVal MemorizeDate As DateTime = Nothing)
        Me.New(If(bMemorizedDocument, CInt(CheckNullDecimal(New Global.BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT VoucherID FROM MemorizedDocuments WHERE ID = @p0", iVouchersID))), iVouchersID))
        IsMemorizedEntry = bMemorizedDocument
        ' Read once by LoadVoucher(Object), which clears it; only the first load turns the
        ' recalled voucher into a new entry.
        IsDummyAddMode = bDummyAddMode
        ' Comparing with Nothing compares with the DateTime default, so StartDateTime is replaced
        ' only when a real date is passed.
        If MemorizeDate <> Nothing Then StartDateTime = MemorizeDate
    End Sub

    ''' <summary>
    ''' A new voucher of the type, dated voucherDate. EmptyFill later copies StartDateTime into the
    ''' date picker.
    ''' </summary>
    Public Sub New(ByVal iVoucherTypeID As Integer, ByVal voucherDate As DateTime)
        Me.New(iVoucherTypeID, False)
        StartDateTime = voucherDate
    End Sub

    ''' <summary>
    ''' The other constructors all end up here. The base receives the type ID before
    ''' InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New(ByVal iVoucherTypeID As Integer, ByVal bDummyAddMode As Boolean)
        MyBase.New(iVoucherTypeID)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The base constructor needs the type, so it is read from the voucher's Vouchers row first.
    ''' Setting VouchersID then makes frmVoucher_Load fill the form from that stored voucher.
    ''' </summary>
    Public Sub New(ByVal iVouchersID As Integer)
        Me.New(GetVoucherTypeID(iVouchersID), False)
        VouchersID = iVouchersID
    End Sub

    ''' <summary>
    ''' Shows a voucher already in memory; the stored copy is not reread, because frmVoucher_Load
    ''' prefers OldVoucher over VouchersID.
    ''' </summary>
    Public Sub New(ByVal v As DRADEREL.GeneralVoucher)
        Me.New(v.VoucherTypeID, False)
        OldVoucher = v
    End Sub

    ''' <summary>
    ''' Goes through the dated constructor, so StartDateTime is set before the single-entry flag is
    ''' stored.
    ''' </summary>
    Public Sub New(ByVal iVoucherTypeID As Integer, ByVal VoucherDate As DateTime, ByVal bIsSingleEntryMode As Boolean)
        Me.New(iVoucherTypeID, VoucherDate)
        Me.bIsSingleEntryMode = bIsSingleEntryMode
    End Sub

    ''' <summary>The voucher loaded is entered as a new one (a memorized voucher recalled): no ID, the start date, the next number.</summary>
    Private IsDummyAddMode As Boolean

#End Region

#Region "Form Events"
    Private Sub DTP_VoucherDate_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Private Sub DTP_VoucherDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' A new voucher's number depends on its date, so the number is fetched again once a date is
    ''' accepted. DisplayNewVoucherNumber does nothing in edit mode, so a stored voucher keeps its
    ''' number.
    ''' </summary>
    Private Sub DTP_VoucherDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTP_VoucherDate.Validated
        DisplayNewVoucherNumber()
    End Sub

    Private Sub txt_Narration_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Private Sub txt_Narration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub txtVoucherNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub DateTimePicker1_Validated(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub txtVoucherNo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub DTP_VoucherDate_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtFormtoIssueNo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txt_ReferenceNo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txt_Narration_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtNameOnCheque_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtCrossChequeUsing_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub DTP_Effectivedate_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtChequeNo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtTDSCHLNTYPE_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtVCHTDSBANKNAME_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
        ' A False from ValidateGridDoubleEntry cancels the edit, so the cell keeps its old value
        ' in the grid.
        Cancel = Not ValidateGridDoubleEntry(rowIndex, colIndex, value, ID)
    End Sub

    Private Sub grd_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
    End Sub
    Private Sub grd_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)
    End Sub
    Private Sub chkOptional_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub chkIsDeclared_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub chkPostDated_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Cbo_VoucherClass_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Private Sub Cbo_VoucherClass_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Private Sub Cbo_PartyLedgerList_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub cboFormtoIssue_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub cboFormtoReceive_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Cbo_PartyLedgerList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Cbo_PartyLedgerList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cbo_CostCentreClass_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub cbo_CostCentreClass_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub cbo_VoucherClass_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub cbo_CurrencyType_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub cbo_CurrencyType_ProcessTabKey(ByVal forward As Boolean)
    End Sub
    Private Sub cbo_CurrencyType_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub cboUsedFor_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub cboFormtoIssue_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub cboFormtoReceive_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub
    Private Sub balloon_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

#End Region

    <System.Obsolete()> Private Function CalculateInterestByCalendarMonth(ByVal rateOfInterest As Decimal, ByVal amount As Decimal, ByVal startDate As DateTime, ByVal endDate As DateTime) As Decimal
    End Function

#Region "4.Private Code"

    Private Function AddNewRow(ByVal rowIndex As Integer, ByVal bFromNarrationRow As Boolean) As Integer
    End Function

    ''' <summary>
    ''' The new row always goes after the last one, so its index is the new RowCount. It is styled
    ''' to the requested side before that index is returned.
    ''' </summary>
    Private Function AddNewRow(ByVal rowIndex As Integer, ByVal bFromNarrationRow As Boolean, ByVal IsDrRow As Boolean) As Integer
        grd.RowCount += 1
        Return DrCrStyleRow(grd.RowCount, IsDrRow)
    End Function

    ''' <summary>
    ''' After a save the form starts the next entry. StartDateTime takes the saved voucher's date,
    ''' so the new voucher opens on the same day, and LoadVoucher(0) clears the grid.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
        StartDateTime = DTP_VoucherDate.Value.Date
        LoadVoucher(0)
    End Sub


    Private Sub AutoCalculateTDSAmount(ByVal rowIndex As Integer, ByVal dAmountToCalculate As Decimal, ByVal bIsTDSToBeDeducted As Boolean)
    End Sub

    Private Function AutoFillBillAllocationForCompoundInterest(ByVal AA As AccountingAllocation) As BillAllocations
    End Function

    ''' <summary>
    ''' Adds to the ByRef arguments without clearing them, so callers pass fresh zero locals. The
    ''' Dr/Cr text picks the column: a Dr row adds its Debit cell, and any other row, Cr or blank,
    ''' adds its Credit cell. Example: rows Dr 100, Cr 60 and Cr 40 give 100 and 100.
    ''' </summary>
    Private Sub CalculateDebitCreditTotal(ByRef cDebitAmount As Decimal, ByRef cCreditAmount As Decimal)
        For r As Integer = iStartRow To grd.RowCount
            If grd(r, eCol.DrCr).Text = "Dr" Then cDebitAmount += grd.GetDecimal(r, eCol.DebitAmt) Else cCreditAmount += grd.GetDecimal(r, eCol.CreditAmt)
        Next
    End Sub

    Private Function CalculateTotalInterest(ByVal ILL As InterestCollections) As Decimal

    End Function


    Private Function CheckCreditLimit() As Boolean
    End Function

    Private Function CheckDrCrLedgers() As Boolean
    End Function

    Private Function CheckJournalClass() As Boolean
        Return False

    End Function

    Private Function CheckTDSDuty(ByVal rowIndex) As Boolean

    End Function

    Private Function CheckUsedFor() As Boolean
    End Function

    Private Sub CommonForNewRow(ByVal rowIndex As Integer, ByVal sDrCr As String, ByVal pFormatString As String, ByVal pFormatString1 As String)
    End Sub

    Private Function CreateAndValidateXML() As Boolean
    End Function

    Protected Overrides Sub PrintAfterSavingVoucher(ByVal sGUID As String)
    End Sub

    Private Function CreditAdjustmentRowToInsert(ByVal rowindex As Integer) As Integer
    End Function

    Private Sub CreditPeriod(ByVal row As Integer, Optional ByVal TB As DRADEREL.TaxBillAllocation = Nothing)
    End Sub

    Protected Overrides Sub Delete()
        ' Only a stored voucher that is loaded can be deleted; a new entry has nothing to remove,
        ' and the question is not asked.
        If Not IsInEditMode OrElse voucher Is Nothing Then Exit Sub
        If MessageBox.Show(Me, Msg.DeleteConfirmation, Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        ' Numbering is adjusted first, while VouchersID still names the voucher being removed.
        Using numbering As New Global.BELMEVEL.NumberingVoucher()
            numbering.ReNumberVoucherWhenVoucherDeleted(VouchersID)
        End Using
        Try
            voucher.Delete()
        Catch ex As ApplicationException
            ShowErrorMsgBox(ex.Message)
            Exit Sub
        End Try
        ' After the delete the form opens a blank new voucher.
        LoadVoucher(0)
    End Sub

    ''' <summary>
    ''' The bills a bill-wise ledger's line (LEDGER.IsBillwiseOn) goes to, entered in the bill-wise
    ''' details dialog; the line keeps them. False when the ledger is not bill-wise or the dialog was left.
    ''' </summary>
    Private Function DisplayBillwiseForm(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal AA As AccountingAllocation) As Boolean
        ' A missing row, a NULL or a false IsBillwiseOn all mean the ledger takes no bills, and
        ' the dialog is not shown.
        Dim billwise As Object = New Global.BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT IsBillwiseOn FROM LEDGER WHERE ID = @p0", AA.LedgerID)
        If billwise Is Nothing OrElse IsDBNull(billwise) OrElse Not CBool(billwise) Then Return False
        ' Document carries the date and number on screen, so the dialog sees them even before the
        ' voucher is saved.
        Document.VoucherDate = DTP_VoucherDate.Value.Date
        Document.VoucherNumber = txtVoucherNo.Text
        Using bills As IBillWise = ChildWindowFactory.GetBillWiseDetailsWindow()
            ' The amount to allocate is the line's whole amount, and a Cr line (IsDeemedPositive
            ' False) is treated as a credit to the bills.
            bills.Parameters = New ParamBillwiseDetails With {.AA = AA, .Voucher = Document, .dAmountToAllocate = AA.Amount, .bIsCredit = Not AA.IsDeemedPositive}
            If bills.ShowDialog() <> DialogResult.OK Then Return False
        End Using
        ' The dialog fills AA.List_BillAllocations. Keeping that list under "BA" lets
        ' GetAccountingAllocationObject copy it into the voucher at save time. The row's Hashtable
        ' already exists here, because a row gets one as soon as it has a ledger.
        ExtraData(rowIndex)("BA") = AA.List_BillAllocations
        Return True
    End Function

    Private Function DisplayBillwiseFormForForexClass(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal AA As AccountingAllocation) As Boolean
    End Function

    ''' <summary>
    ''' The cost centres a cost-centre ledger's line (LEDGER.IsCostCentresOn) goes to, entered in the
    ''' cost allocation dialog; the line keeps them. False when the ledger has no cost centres or the dialog was left.
    ''' </summary>
    Private Function DisplayCostAllocationForm(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal AA As AccountingAllocation) As Boolean
        ' As with bills: a missing row, a NULL or a false IsCostCentresOn means no cost centre
        ' dialog.
        Dim costCentres As Object = New Global.BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT IsCostCentresOn FROM LEDGER WHERE ID = @p0", AA.LedgerID)
        If costCentres Is Nothing OrElse IsDBNull(costCentres) OrElse Not CBool(costCentres) Then Return False
        Using centres As ICostAllocation = ChildWindowFactory.GetCostAllocationWindow()
            ' This window's Parameters are reached through the XtraBaseDialog cast, and the side
            ' is passed as the text Dr or Cr.
            CType(centres, XtraBaseDialog).Parameters = New ParamCostAllocation With {.AA = AA, .Voucher = Document, .CostAllocationAmount = AA.Amount, .DrCrFlag = If(AA.IsDeemedPositive, "Dr", "Cr")}
            If centres.ShowDialog() <> DialogResult.OK Then Return False
        End Using
        ' Kept under "CA" so that GetAccountingAllocationObject brings the category allocations
        ' into the saved line.
        ExtraData(rowIndex)("CA") = AA.List_CategoryAllocations
        Return True
    End Function

    Private Sub DisplayCurrencyForm(ByVal dRow As Integer, ByVal AA As AccountingAllocation)
    End Sub

    Private Sub DisplayFBTCategoryForm(ByVal AA As AccountingAllocation)
    End Sub

    Private Sub DisplayFBTPaymentDetailsForm(ByVal IsFromCheckBox As Boolean)
    End Sub

    Private Sub DisplayInterestDetailsForm(ByVal iRow As Integer, ByVal AA As AccountingAllocation)
    End Sub

    Private Function DisplayInventoryAllocationForm(ByVal rowIndex As Integer, ByVal AA As AccountingAllocation) As Boolean
    End Function

    Private Sub DisplayNewVoucherNumber()
        ' In edit mode the stored number stays. Otherwise the next number for the picker's date
        ' and the type is fetched, so changing the date of a new voucher can change its number.
        If Not IsInEditMode Then txtVoucherNo.Text = GetNewVoucherNumber(DTP_VoucherDate.Value, VoucherTypeID)
    End Sub

    Private Sub DisplayServiceTaxBillwiseForm(ByVal AA As AccountingAllocation, ByVal rowindex As Integer, Optional ByVal IsJournal As Boolean = False, Optional ByVal IsFromTDS As Boolean = False)
    End Sub

    Private Function DisplayServiceTaxClassForm(ByVal AA As AccountingAllocation) As Boolean
    End Function

    Private Function DisplayServiceTaxDetailsForm(ByVal rowIndex As Integer, ByVal AA As AccountingAllocation) As Boolean
    End Function

    Private Function DisplayServiceTaxForms(ByVal AA As AccountingAllocation, ByVal rowIndex As Integer) As Boolean
    End Function

    Private Function DisplayServiceTaxTypeOfPaymentForm(ByVal AA As AccountingAllocation, ByVal iRow As Integer) As Boolean
    End Function

    Private Function DisplayServiceTaxPaymentPeriodForm() As Boolean
    End Function

    Private Function DisplayTCSTaxDetailsForm(ByVal RowIndex As Integer, ByVal ColIndex As Integer, ByVal AA As AccountingAllocation) As Boolean
    End Function

    Private Function DisplayTDSForm(ByVal rowIndex As Integer, ByRef isRowAdd As Boolean) As Boolean
    End Function

    Private Function DisplayTDSFormforJournal(ByVal AA As AccountingAllocation, ByVal rowIndex As Integer) As Boolean
    End Function

    Private Function DisplayTDSFormforPayment(ByVal AA As AccountingAllocation, ByVal rowIndex As Integer) As Boolean
    End Function

    Private Function DisplayVatTaxClassForm(ByVal irow As Integer, ByVal AmountTocalculate As Decimal, ByVal DefaultVatClass As Integer, ByVal IsPurSale As Boolean, Optional ByVal IsCst As Boolean = False, Optional ByVal HasPurchaseLedger As Boolean = False, Optional ByVal IsDrNoteCrNoteFromVoucherMode As Boolean = False, Optional ByVal HasSalesLedger As Boolean = False) As Boolean
    End Function

    Private Function DisplayVatTaxClassForm(ByVal irow As Integer, ByVal AmountTocalculate As Decimal, ByVal AA As AccountingAllocation) As Boolean
    End Function

    Private Function DrCrStyleRow(ByVal rowIndex As Integer, ByVal IsDr As Boolean, Optional ByVal AA As AccountingAllocation = Nothing) As Integer
        ' Sets the side of a row and makes only that side's amount cell editable.
        grd(rowIndex, eCol.DrCr).Text = If(IsDr, "Dr", "Cr")
        ' An amount already in the other side's column moves to this side's.
        Dim other As eCol = If(IsDr, eCol.CreditAmt, eCol.DebitAmt)
        ' A row showing 250 under Credit that is switched to Dr ends with 250 under Debit and an
        ' empty Credit, so the amount follows the side instead of being lost.
        If grd(rowIndex, other).Text <> String.Empty Then
            grd.SetText(rowIndex, If(IsDr, eCol.DebitAmt, eCol.CreditAmt), grd(rowIndex, other).Text)
            grd.SetText(rowIndex, other, String.Empty)
        End If
        ' The other side's cell is locked, so each row has at most one amount.
        ' CalculateDebitCreditTotal and GetAccountingAllocationObject depend on this, since each
        ' reads only the column of the row's side.
        grd(rowIndex, eCol.DebitAmt).ReadOnly = Not IsDr
        grd(rowIndex, eCol.CreditAmt).ReadOnly = IsDr
        Return rowIndex
    End Function

#End Region


#Region "Public Methods"

    Public Sub EmptyFill() Implements ITransaction.EmptyFill
        ' A fresh Document with a new GUID; SetDefaultValuesInDRADERELObject copies this GUID to
        ' the voucher at save time.
        Document = New GeneralVoucher With {.Guid = System.Guid.NewGuid().ToString()}
        ' Going to 0 before DefaultRows drops every old row along with its Tag data, rather than
        ' keeping the first two rows of the previous voucher.
        grd.RowCount = 0
        grd.RowCount = DefaultRows
        ' The provider decides which side opens the entry and the second row takes the other, so a
        ' blank voucher offers one debit line and one credit line.
        DrCrStyleRow(iStartRow, VDP.IsFirstEntryDr())
        DrCrStyleRow(iStartRow + 1, Not VDP.IsFirstEntryDr())
        ' The date is set before the number, because the number is computed from the date just
        ' set.
        DTP_VoucherDate.Value = StartDateTime
        DisplayNewVoucherNumber()
        txt_ReferenceNo.Text = String.Empty
        txt_Narration.Text = String.Empty
        ShowDebitCreditTotal()
    End Sub

    Private Sub emptyMemorize()
    End Sub


    Public Sub FeaturesChanged() Implements BELMEVEL.ITrackFeatures.FeaturesChanged
    End Sub

#End Region


#Region "Private Methods"

    Private Sub ExecuteOnlyOnce(ByVal voucherDate As DateTime)


    End Sub

    Private Sub FillData(ByVal iVouchersID As Integer)
        ' CObj makes the call bind to LoadVoucher(Object), which fills the grid from the loaded
        ' voucher.
        LoadVoucher(CObj(DRADEREL.Voucher.GetVoucher(iVouchersID)))
    End Sub

    Private Sub FillFormtoIssue()
    End Sub

    Private Sub FillFormtoReceive()

    End Sub

    Private Sub FillPartyLedgerComboForSingleEntry()

    End Sub
    Private Sub FillProjectDataTable()

    End Sub
    Private Sub FillPartyLedgerCombo(Optional ByVal sSQL As String = "")
    End Sub

    Private Sub FillUsedForCombo()
    End Sub

    Private Function FindCreditAdjustmentRow() As Integer
    End Function

    Private Function FindCreditAdjustmentRow(ByVal rowindex As Integer) As Integer
    End Function

    Private Function FindNarrationRow(ByVal Rowindex As Integer) As Integer
    End Function


    ''' <summary>
    ''' Rebuilds a line from the row: LedgerID and allocation lists from its Tag, the name from
    ''' Particulars, the side from Dr/Cr and the amount from that side's column. CInt of a missing
    ''' LedgerID gives 0, so callers check the key first; Save, GetPartyAllocationObject and
    ''' ValidateGridDoubleEntry all do.
    ''' </summary>
    Private Function GetAccountingAllocationObject(ByVal rowIndex As Integer) As AccountingAllocation
        Dim AA As New AccountingAllocation
        AA.LedgerID = CInt(GetProperty(rowIndex, "LedgerID"))
        AA.LedgerName = grd(rowIndex, eCol.Particulars).Text
        If GetProperty(rowIndex, "IA") IsNot Nothing Then
            For Each IA As InventoryAllocation In CType(GetProperty(rowIndex, "IA"), InventoryAllocations).ToList()
                AA.List_InventoryAllocations.Add(IA)
            Next
        End If
        If GetProperty(rowIndex, "BA") IsNot Nothing Then
            ' "BA" and "CA" are read as any IEnumerable and cast item by item, so the stored
            ' list's type does not matter as long as each item has the interface type.
            For Each BA As IBillAllocation In CType(GetProperty(rowIndex, "BA"), IEnumerable).Cast(Of IBillAllocation)().ToList()
                AA.List_BillAllocations.Add(BA)
            Next
        End If
        If GetProperty(rowIndex, "CA") IsNot Nothing Then
            For Each CA As ICategoryAllocation In CType(GetProperty(rowIndex, "CA"), IEnumerable).Cast(Of ICategoryAllocation)().ToList()
                AA.List_CategoryAllocations.Add(CA)
            Next
        End If
        ' Only the exact text "Dr" counts as a debit. Example: a Cr row with 75 under Credit gives
        ' IsDeemedPositive False and Amount 75.
        AA.IsDeemedPositive = grd(rowIndex, eCol.DrCr).Text = "Dr"
        AA.Amount = grd.GetDecimal(rowIndex, If(AA.IsDeemedPositive, eCol.DebitAmt, eCol.CreditAmt))
        Return AA
    End Function

    Private Function GetAmountToCalulateTDS(ByVal TDSTaxLedger As Integer) As Decimal

    End Function

    Private Function GetDataTableForBankCash() As DataTable

    End Function
    Private Function GetDataTableForForexClass(ByVal rowIndex As Integer) As DataTable

    End Function
    Private Function GetDataTableForInterestActivatedLedgers() As DataTable
    End Function

    Private Function GetDataTableForLedger(ByVal rowIndex As Integer, ByVal sDrCr As String) As DataTable
        ' The first line (VDP.StartRow) and later lines get their ledger lists from separate
        ' provider calls, each filtered by side and CurrencyID. ValidateGridDoubleEntry looks a
        ' typed name up in this table.
        If rowIndex = VDP.StartRow Then Return VDP.GetDataForFirstLedgerCombo(sDrCr, rowIndex, CurrencyID)
        Return VDP.GetDataForSecondLedgerCombo(sDrCr, rowIndex, CurrencyID)
    End Function

    Private Function GetDataTableForVoucherClass(ByVal rowIndex As Integer, ByVal sDrCr As String) As DataTable
    End Function

    Private Function GetGainLossAmount(ByVal LedgerID As Integer) As Decimal

    End Function
    ''' <summary>The saved stock items of the ledger's line in the voucher.</summary>
    Private Function GetInventoryAllocationsForVoucher(ByVal iLedgerID As Integer, ByVal iVoucherID As Integer) As DRADEREL.InventoryAllocations
        ' When the stored voucher is not a GeneralVoucher, or has no line for the ledger, an empty
        ' list comes back, so callers can loop over the result without a null check. When the
        ' ledger appears on several lines, only the first line's items are returned.
        Dim saved As GeneralVoucher = TryCast(DRADEREL.Voucher.GetVoucher(iVoucherID), GeneralVoucher)
        Dim AA As AccountingAllocation = If(saved Is Nothing, Nothing, saved.AccountingAllocations.FirstOrDefault(Function(a) a.LedgerID = iLedgerID))
        Return If(AA Is Nothing, New DRADEREL.InventoryAllocations, CType(AA.List_InventoryAllocations, DRADEREL.InventoryAllocations))
    End Function

    Private Function GetLedgerIdAndAmount(ByVal rowIndex As Integer) As ArrayList
    End Function
    Private Function GetNumberOfLedgerEntriesInVoucher() As Integer

    End Function

    ''' <summary>The party's line: the first line with a ledger other than the sales or purchase ledger that takes the kind's stock items (the party comes first in every type's entry).</summary>
    Private Function GetPartyAllocationObject() As DRADEREL.AccountingAllocation
        ' Scans from the top and stops at the first row whose ledger is not a stock ledger of the
        ' kind. For kinds HasPurchaseSalesLedger does not list, that is simply the first row with
        ' a ledger.
        For r As Integer = iStartRow To grd.RowCount
            If GetProperty(r, "LedgerID") IsNot Nothing AndAlso Not HasPurchaseSalesLedger(CInt(GetProperty(r, "LedgerID")), Kind) Then Return GetAccountingAllocationObject(r)
        Next
        Return Nothing
    End Function



    ''' <summary>The voucher's party ledger and its name.</summary>
    Private Sub GetPartyLedgerID()
        ' voucher.PartyLedgerID is passed ByRef, so VB writes the value back to the property after
        ' the call. When no party line is found, the voucher's value is left unchanged.
        GetPartyLedgerID(voucher.PartyLedgerID)
        If PartyAllocation IsNot Nothing Then voucher.PartyName = PartyAllocation.LedgerName
    End Sub
    Private Sub GetPartyLedgerID(ByRef PartyLedgerID As Integer)
        PartyAllocation = GetPartyAllocationObject()
        If PartyAllocation IsNot Nothing Then PartyLedgerID = PartyAllocation.LedgerID
    End Sub

    ''' <summary>
    ''' Gives Nothing both for a row without a Tag and for a key not in it, so callers cannot tell
    ''' these two cases apart.
    ''' </summary>
    Private Function GetProperty(ByVal rowIndex As Integer, ByVal key As Object) As Object
        If ExtraData(rowIndex) Is Nothing Then Return Nothing
        Return ExtraData(rowIndex)(key)
    End Function

    Private Sub GetAmountAndIdServiceTax(ByVal ServiceCategoryID As Integer, ByRef lId As Integer, ByRef sAmount As Decimal)

    End Sub

    Private Function GetServiceTaxDetails(ByVal sId As Integer, ByVal LedgerId As Integer, ByVal rowIndex As Integer) As TaxBillAllocations

    End Function

    Private Function GetServiceTaxLedgerTotalAmount(ByVal rowindex As Integer) As Decimal

    End Function

    Private Function GetTaxLedgerAmount(ByVal rowIndex As Integer, ByVal TaxLedgerId As Integer, ByVal LederIdAmount As ArrayList) As Decimal

    End Function
    Private Function GetTaxLedgerIdAmount(ByVal rowIndex As Integer) As ArrayList
    End Function

    Private Sub GetTDSTaxLedgerID(ByVal Name As String, ByRef TaxID As Integer, ByRef Rate As Decimal)
    End Sub

    Private Function GetTotalAmountForPartyLedger()

    End Function


    Private Function GetVATTaxClassificationforVoucher(ByVal TaxClassificationID As Integer, ByVal AssessableAmount As Decimal, ByVal IsDeemedPositive As Boolean, ByVal LedgerID As Integer) As DRADEREL.AccountingAllocations

    End Function

    Private Function GetVoucherAmountForTDS(ByVal TDSTaxLedger As Integer, ByVal IsAgenstRef As Boolean) As Decimal

    End Function

    Private Function GetRateForTDS() As Decimal

    End Function

    Private Function GetVoucherID(ByVal LedgerID As Integer) As Integer
        Dim VoucherID As Integer

        Return VoucherID
    End Function

    Private Function GetVoucherIDList() As String


    End Function

    Private Sub SetProjectID()
    End Sub

    ''' <summary>A new voucher object of the class of the type's kind (Payment, Contra, SalesVoucher, CreditNote, Memorandum...).</summary>
    Private Sub GetVoucherObject()
        Dim entity As Type = Nothing
        ' The kind with its spaces removed is tried first, then the same with "Voucher" appended:
        ' "Credit Note" looks for DRADEREL.CreditNote, then DRADEREL.CreditNoteVoucher. A type is
        ' kept only if it derives from GeneralVoucher; if neither name matches, a plain
        ' GeneralVoucher is made.
        For Each name As String In New String() {Kind.Replace(" ", ""), Kind.Replace(" ", "") & "Voucher"}
            entity = GetType(GeneralVoucher).Assembly.GetType("DRADEREL." & name)
            If entity IsNot Nothing AndAlso GetType(GeneralVoucher).IsAssignableFrom(entity) Then Exit For
            entity = Nothing
        Next
        ' Activator.CreateInstance needs a public parameterless constructor on the type it finds.
        voucher = CType(Activator.CreateInstance(If(entity, GetType(GeneralVoucher))), GeneralVoucher)
    End Sub

    ''' <summary>
    ''' Shared because a constructor calls it inside its Me.New argument, before the instance can be
    ''' used.
    ''' </summary>
    Private Shared Function GetVoucherTypeID(ByVal VouchersID As Integer) As Integer
        Return CInt(CheckNullDecimal(New Global.BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT VoucherTypesID FROM Vouchers WHERE VouchersID = @p0", VouchersID)))
    End Function

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return Nothing
    End Function

    Private Function HasBankLedgerInVoucher() As Boolean

    End Function

    Private Function HasCashLedgerInCr() As Boolean

    End Function

    Private Function HasCreditAdjustmentRow(ByVal rowindex As Integer) As Boolean
        Return False
    End Function

    ''' <summary>True for a sales ledger (Sales Accounts) in a sales voucher, credit note, sales order, delivery note, rejections in or quotation, or a purchase ledger (Purchase Accounts) in a purchase voucher, debit note, purchase order, receipt note, rejections out or purchase quotation: its line takes stock items.</summary>
    Private Function HasPurchaseSalesLedger(ByVal LedgerId As Integer, ByVal Abbr As String) As Boolean
        Dim group As String
        ' Abbr is compared with full kind names such as "Credit Note", so callers pass Kind.
        Select Case Abbr
            Case "Sales", "Credit Note", "Sales Order", "Delivery Note", "Rejections In", "Quotation" : group = "Sales Accounts"
            Case "Purchase", "Debit Note", "Purchase Order", "Receipt Note", "Rejections Out", "Purchase Quotation" : group = "Purchase Accounts"
            Case Else : Return False
        End Select
        ' A match means the ledger's parent group is the named group, or a group whose parent is
        ' the named group. A ledger two levels below is not counted, and @p1 supplies the same
        ' group name to both tests.
        Return CInt(New Global.BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT COUNT(*) FROM LEDGER l INNER JOIN [Group] g ON g.GroupID = l.ParentID WHERE l.ID = @p0 AND (g.Name = @p1 OR g.ParentID IN (SELECT GroupID FROM [Group] WHERE Name = @p1))", LedgerId, group)) > 0
    End Function

    Private Function IfTotalsNotEqualThenAddNewRow(ByVal rowIndex As Integer, ByVal bFromNarrationRow As Boolean) As Boolean
        Dim debit, credit As Decimal
        CalculateDebitCreditTotal(debit, credit)
        ' Returns False, with no row added, when the totals already match or when the edited row
        ' is not the last one.
        If debit = credit OrElse rowIndex < grd.RowCount Then Return False
        ' The new row takes the lighter side. Debits 100 and credits 60 give debit < credit False,
        ' so the new row is a Cr row for the 40 still needed to balance.
        AddNewRow(rowIndex, bFromNarrationRow, debit < credit)
        Return True
    End Function

    Private Sub InitializeGrid()
        ' A ColCount equal to the last enum value makes columns 1 to 9 match eCol. This must run
        ' before any LoadVoucher writes cells, and frmVoucher_Load keeps that order.
        grd.ColCount = eCol.CreditAmt
        grd.SetHeaderName(eCol.DrCr, "Dr/Cr")
        grd.SetHeaderName(eCol.Particulars, "Particulars")
        grd.SetHeaderName(eCol.DebitAmt, "Debit")
        grd.SetHeaderName(eCol.CreditAmt, "Credit")
        ' ExtraData only carries each row's Tag, so it stays hidden together with the narration
        ' and bill columns.
        For Each c As eCol In New eCol() {eCol.ExtraData, eCol.Narration, eCol.BillDate, eCol.BillName, eCol.BillAmount}
            grd.SetColVisible(c, False)
        Next
        grd.SetColumnWidth(eCol.Particulars, 300)
        ' Amounts display with two decimals even though LoadVoucher writes them as "0.##" text.
        grd.SetColumnFormat(eCol.DebitAmt, "N2")
        grd.SetColumnFormat(eCol.CreditAmt, "N2")
    End Sub

    Private Sub InsertBillwiseRow(ByVal rowindex As Integer, ByVal TBL As TaxBillAllocations)


    End Sub

    Private Function IsBalanceToBeShownInRed(ByVal dAmount As Decimal, ByVal LedgerID As Integer) As Boolean

    End Function


    Private Function IsCompoundInterest() As Boolean


    End Function

    Private Function IsCSTSelected(ByRef TaxClassificationID As Integer) As Boolean
        Return False
    End Function

    Private Function IsDebitCreditAmountMatched(ByVal iRow As Integer) As Boolean

        Return False
    End Function

    Private Function FindNextLedgerRow(ByVal iRow As Integer) As Integer


    End Function
    <System.Diagnostics.DebuggerHidden()> Private Function IsFirstRow(ByVal rowIndex As Integer, ByVal sDrCr As String) As Boolean

    End Function

    Private Function IsForexClassSelected() As Boolean
        Return False
    End Function

    Private Function IsInterestClassSelected() As Boolean
    End Function

    <System.Diagnostics.DebuggerHidden()> Private Function IsLastRow(ByVal rowIndex As Integer) As Boolean


    End Function


    Private Function IsLedgerOfTypeCashBank(ByVal LedgerID As Integer) As Boolean
    End Function

    <System.Diagnostics.DebuggerHidden()> Private Function IsPreAllocateMode() As Boolean
        Return False
    End Function

    Private Function IsTDSJournalEntry() As Boolean


    End Function
    Private Function IsTDSLedgerInFirstRow() As Boolean


    End Function

    Private Function IsTDSLedgerUsedInBillWise(ByVal TaxLedgerID As Integer, ByRef bIsAgstRef As Boolean) As Boolean
    End Function

    Private Function IsTDSPaymentEntry() As Boolean


    End Function

    Private Function IsTDSTaxLedgerExists(ByVal TDSTaxLedger As Integer, ByVal rowIndex As Integer) As Boolean


        Return False

    End Function
    Private Function IsUseforVat() As Boolean

    End Function

    Private Function IsVATSelected() As Boolean
    End Function

    ''' <summary>
    ''' The stock items of a sales or purchase ledger's line, entered in the inventory allocation
    ''' dialog; the line keeps them and its amount becomes their total. False when the line has no
    ''' items to take or the dialog was left.
    ''' </summary>
    Private Function LoadInventoryAllocationForm(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal AA As AccountingAllocation) As Boolean
        ' For any other ledger or kind, nothing is asked, and the row is left as it was.
        If Not HasPurchaseSalesLedger(AA.LedgerID, Kind) Then Return False
        ' In edit mode, a line with no stock items in memory gets the stored ones, so reopening
        ' the dialog shows what is already saved rather than an empty list.
        If AA.List_InventoryAllocations.Count = 0 AndAlso IsInEditMode Then
            For Each IA As InventoryAllocation In GetInventoryAllocationsForVoucher(AA.LedgerID, VouchersID)
                AA.List_InventoryAllocations.Add(IA)
            Next
        End If
        Document.VoucherDate = DTP_VoucherDate.Value.Date
        ' Document.PartyLedgerID is changed only when the grid has a party line.
        If GetPartyAllocationObject() IsNot Nothing Then Document.PartyLedgerID = GetPartyAllocationObject().LedgerID
        Using items As IInventoryAllocation = ChildWindowFactory.GetInventoryAllocationWindow()
            items.Parameters = New ParamInventoryAllocation With {.AA = AA, .Voucher = Document, .vtDetails = New VoucherTypeDetails With {.ID = VoucherTypeID, .Name = Text, .ReservedName = Kind}}
            If items.ShowDialog() <> DialogResult.OK Then Return False
        End Using
        ExtraData(rowIndex)("IA") = AA.List_InventoryAllocations
        ' The line's amount becomes the sum of the item amounts, written to its side's column as
        ' text: items of 120.5 and 79.5 give "200".
        grd.SetText(rowIndex, If(AA.IsDeemedPositive, eCol.DebitAmt, eCol.CreditAmt), AA.List_InventoryAllocations.Cast(Of InventoryAllocation)().Sum(Function(i) i.Amount).ToString("0.##"))
        ShowDebitCreditTotal(rowIndex)
        ' The totals are redrawn, and a balancing row is added if this was the last row and the
        ' sides now differ.
        IfTotalsNotEqualThenAddNewRow(rowIndex, False)
        Return True
    End Function

    Protected Overrides Sub LoadVoucher(ByVal VouchNo As Integer)
        ' The base runs first. Then 0 gives a blank new voucher, and any other number loads that
        ' stored voucher.
        MyBase.LoadVoucher(VouchNo)
        If VouchNo = 0 Then EmptyFill() Else FillData(VouchNo)
    End Sub
    Protected Overrides Sub LoadVoucher(ByVal obj As Object)
        Dim v As GeneralVoucher = TryCast(obj, GeneralVoucher)
        ' Anything that is not a GeneralVoucher, Nothing included, leaves the form unchanged.
        If v Is Nothing Then Exit Sub
        voucher = v
        Document = v
        ' One grid row per accounting line, in the voucher's order. Each row gets its side first,
        ' because DrCrStyleRow decides which amount cell is writable; then its ledger name from
        ' LEDGER, its Tag and its amount.
        grd.RowCount = 0
        For Each AA As AccountingAllocation In v.AccountingAllocations
            grd.RowCount += 1
            DrCrStyleRow(grd.RowCount, AA.IsDeemedPositive)
            grd(grd.RowCount, eCol.Particulars).Text = CheckNullString(New Global.BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT Name FROM LEDGER WHERE ID = @p0", AA.LedgerID))
            ' A new Hashtable replaces any earlier row data. The lists are stored only when they
            ' are non-empty, so an empty list reads back as Nothing through GetProperty.
            ExtraData(grd.RowCount) = New Hashtable From {{"LedgerID", AA.LedgerID}}
            If AA.List_InventoryAllocations.Count > 0 Then ExtraData(grd.RowCount)("IA") = AA.List_InventoryAllocations
            If AA.List_BillAllocations.Count > 0 Then ExtraData(grd.RowCount)("BA") = AA.List_BillAllocations
            If AA.List_CategoryAllocations.Count > 0 Then ExtraData(grd.RowCount)("CA") = AA.List_CategoryAllocations
            ' "0.##" drops trailing zeros: 150.00 shows as 150 and 12.50 as 12.5.
            grd.SetText(grd.RowCount, If(AA.IsDeemedPositive, eCol.DebitAmt, eCol.CreditAmt), AA.Amount.ToString("0.##"))
        Next
        DTP_VoucherDate.Value = v.VoucherDate
        txtVoucherNo.Text = v.VoucherNumber
        txt_ReferenceNo.Text = If(v.Reference, String.Empty)
        txt_Narration.Text = v.Narration
        ' A recalled memorized voucher must not share the stored one's GUID, so it gets a new one,
        ' and so does a voucher loaded without a GUID.
        If String.IsNullOrEmpty(v.Guid) OrElse IsDummyAddMode Then v.Guid = System.Guid.NewGuid().ToString()
        ' The flag is cleared first, so this branch runs once. The base then loads as for a new
        ' voucher, and the date and number become a new entry's, while the loaded rows stay in the
        ' grid.
        If IsDummyAddMode Then
            IsDummyAddMode = False
            MyBase.LoadVoucher(0)
            DTP_VoucherDate.Value = StartDateTime
            DisplayNewVoucherNumber()
        End If
        ShowDebitCreditTotal()
    End Sub

    ''' <summary>
    ''' Memorizes the voucher on screen (a new one is saved first) as a document to recall, with
    ''' its name and reminder (MemorizeDocument).
    ''' </summary>
    Protected Overrides Sub Memorize()
        Dim id As Integer = VouchersID
        ' A new voucher (VouchersID 0) is saved first, and if that save fails nothing is
        ' memorized.
        If id = 0 Then
            IStartSavingVoucher()
            Save()
            If Not IsSaved Then Exit Sub
            ' The ID comes from the voucher just saved, and the memorize dialog receives that
            ' voucher reloaded by its ID.
            id = voucher.PrimaryKeyID
        End If
        Using document As New MemorizeDocument With {.Parameters = New ParamMemorize With {.voucher = DRADEREL.Voucher.GetVoucher(id)}}
            document.ShowDialog(Me)
        End Using
    End Sub


    ''' <summary>The kind of the voucher type (its primary voucher type: Payment, Sales, Credit Note...).</summary>
    Private Kind As String

    Private Sub OnVoucherTypeChange()
        ' The LEFT JOIN keeps a type whose primary type row is missing; Kind then falls back to
        ' the form's caption.
        Dim type As DataTable = New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT t.Name, p.Primary_VoucherType FROM VoucherType t LEFT JOIN tblPrimaryVoucherType p ON p.PkPrimaryID = t.TypeOfVoucher WHERE t.VoucherType_Id = @p0", VoucherTypeID)
        ' The type's name becomes the caption only when no caption has been set yet.
        If type.Rows.Count > 0 AndAlso Text = String.Empty Then Text = CheckNullString(type.Rows(0)("Name"))
        Kind = If(type.Rows.Count > 0 AndAlso Not IsDBNull(type.Rows(0)(1)), CStr(type.Rows(0)(1)), Text)
        ' The kind's abbreviation is 004's constant of that name.
        Dim abbr As System.Reflection.FieldInfo = GetType(Global.BELMEVEL.VoucherType.Abbr).GetField(Kind.Replace(" ", "_"))
        ' The field name is the kind with spaces turned into underscores ("Credit Note" looks for
        ' Credit_Note), and GetValue(Nothing) reads the constant. When no such field exists, the
        ' kind itself goes to the factory.
        VDP = New VoucherFactory(If(abbr Is Nothing, Kind, CStr(abbr.GetValue(Nothing)))).CreateDataProvider()
        lbl_VoucherTypeName.Text = Text
    End Sub
    Private Sub VisibleNameOnReceipt()

    End Sub


    Private Sub VisibleInvisibleChequeNoPanle()

    End Sub

    Private Function PostProcessingOld(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal ledgerID As Integer, ByVal EnteredAmount As Decimal) As Boolean
    End Function
    ''' <summary>The sub-entries of a line once its amount is entered: the credit limit's warning, its bills, then its cost centres.</summary>
    Private Function PostProcessing(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal AA As AccountingAllocation) As Boolean
        ShowCreditLimit(rowIndex, colIndex, AA)
        ' Bills are asked before cost centres, and the cost centre step runs whatever the bill
        ' step returns. The result is True if either step took entries, and a credit limit warning
        ' never stops them.
        Dim bills As Boolean = DisplayBillwiseForm(rowIndex, colIndex, AA)
        Return DisplayCostAllocationForm(rowIndex, colIndex, AA) OrElse bills
    End Function

    ''' <summary>Shows the print preview of the voucher on screen once it is saved.</summary>
    Protected Overrides Sub PreviewVoucher()
        ' A new voucher has no ID yet, so nothing is previewed until it is saved.
        If IsInEditMode Then Call New VoucherPrintFactory(VouchersID).ShowPreviewDialog()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Ctrl+A saves and Ctrl+M memorizes, each only after ValidateForm passes. The key is
        ' consumed either way, so a failed validation does not pass the key on to the base form.
        If keyData = (Keys.Control Or Keys.A) Then
            If ValidateForm() Then Save()
            Return True
        End If
        If keyData = (Keys.Control Or Keys.M) Then
            If ValidateForm() Then Memorize()
            Return True
        End If
        ' All other keys go on to the base form.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub RefreshDetailsRow(ByVal rowIndex As Integer)

    End Sub

#End Region

    Private Sub RemoveDetailRowsOfLedger(ByVal rowIndex As Integer)
    End Sub


    Private Sub RemoveLedgerRow(ByVal rowIndex As Integer)

    End Sub

    Private Sub ResizeGridsForView(ByVal iStartCol As Integer, ByVal grd As Syncfusion.Windows.Forms.Grid.GridControl, ByVal adjustFreeWidthInCol As Integer)
    End Sub

    <System.Diagnostics.DebuggerHidden()> Private Function RowPosition(ByVal rowIndex As Integer, ByVal sDrCr As String) As Integer

    End Function

    Protected Overrides Sub Save()
        ' Nothing is saved when grd.SaveGrid returns False.
        If Not grd.SaveGrid() Then Exit Sub
        ' Each save builds a fresh voucher object of the kind's class, so lines from an earlier
        ' failed attempt are not carried over.
        GetVoucherObject()
        SetDefaultValuesInDRADERELObject()
        ' Rows without a LedgerID, such as an empty balancing row, are left out of the voucher.
        For r As Integer = iStartRow To grd.RowCount
            If GetProperty(r, "LedgerID") IsNot Nothing Then voucher.LIST_ACCOUNTINGALLOCATIONS.Add(GetAccountingAllocationObject(r))
        Next
        ' The party is taken from the grid rows, the same rows whose lines were just added.
        GetPartyLedgerID()
        Try
            voucher.Save()
        Catch ex As ApplicationException
            ShowErrorMsgBox(ErrorText(ex.Message))
            Exit Sub
        End Try
        ' Numbering runs only for an insert, using the ID the save produced; an edited voucher
        ' keeps its number.
        If Not IsInEditMode Then
            Using numbering As New Global.BELMEVEL.NumberingVoucher()
                numbering.ReNumberVoucherWhenVoucherInsert(voucher.PrimaryKeyID)
            End Using
        End If
        ' Reports the saved ID with Success set.
        OnMasterSave(New BELMEVEL.MasterSaveEventArgs With {.VouchersID = voucher.PrimaryKeyID, .Success = True})
    End Sub

    Private Function SequenceFormLoad(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal ledgerID As Integer) As Boolean


    End Function

    Private Sub SetCurBalanceOfLedgerCombo(ByVal dAmount As Decimal, ByVal bDummy As Boolean)

    End Sub
    Private Sub SetCurBalanceOfLedgerCombo(ByVal ID As Integer)
    End Sub
    ''' <summary>The text of an error the voucher reports by its ErrorCases name (other texts as they are).</summary>
    Friend Shared Function ErrorText(ByVal message As String) As String
        ' Enum.IsDefined on a string is exact and case-sensitive, so only a message equal to an
        ' ErrorCases member name is mapped; any other text comes back unchanged.
        If Not [Enum].IsDefined(GetType(Global.BELMEVEL.ErrorCases), message) Then Return message
        Return New Global.BELMEVEL.BELMEVELException(CType([Enum].Parse(GetType(Global.BELMEVEL.ErrorCases), message), Global.BELMEVEL.ErrorCases)).Message
    End Function

    Private Sub SetDefaultValuesInDRADERELObject()
        ' Copies the form's state onto the voucher, and must run after GetVoucherObject, which has
        ' just replaced voucher. PrimaryKeyID is VouchersID, which is 0 for a new voucher.
        voucher.PrimaryKeyID = VouchersID
        voucher.Guid = Document.Guid
        voucher.VoucherTypeID = VoucherTypeID
        ' A new voucher takes the number of its place by date unless one was typed.
        If Not IsInEditMode AndAlso (txtVoucherNo.Text = String.Empty OrElse txtVoucherNo.Text = GetNewVoucherNumber(StartDateTime, VoucherTypeID)) Then DisplayNewVoucherNumber()
        voucher.VoucherNumber = txtVoucherNo.Text
        ' The picker's value is taken with its time part, whereas AfterMasterSave2 and the
        ' sub-entry dialogs use .Date.
        voucher.VoucherDate = DTP_VoucherDate.Value
        voucher.Reference = txt_ReferenceNo.Text
        voucher.Narration = txt_Narration.Text
    End Sub

    Private Sub SetFormToIssue(ByVal TaxclassificationID As Integer)

    End Sub

    Private Function ShowCreditLimitOld(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal ledgerId As Integer) As Boolean
    End Function
    ''' <summary>
    ''' Warns when a line takes its ledger's balance (debits less credits of the other vouchers' lines,
    ''' with this line) past the ledger's credit limit (LEDGER.CreditLimit); True when it does.
    ''' </summary>
    Private Function ShowCreditLimit(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal AA As AccountingAllocation) As Boolean
        Dim limit As Object = New Global.BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT CreditLimit FROM LEDGER WHERE ID = @p0", AA.LedgerID)
        ' A missing row, a NULL, a zero or a negative limit means no check is made.
        If limit Is Nothing OrElse IsDBNull(limit) OrElse CDec(limit) <= 0 Then Return False
        ' Lines stored under the current VouchersID are left out, so editing a voucher does not
        ' count that voucher's earlier amount for the ledger.
        Dim saved As Object = New Global.BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT SUM(CASE WHEN DeemedPositive = 1 THEN Amount ELSE -Amount END) FROM AccountingAllocations WHERE LedgerID = @p0 AND VouchersID <> @p1", AA.LedgerID, VouchersID)
        ' Debits add and credits subtract. With a stored balance of 8,000 and a limit of 10,000, a
        ' Dr line of 3,000 gives 11,000, which warns; a Cr line of 3,000 gives 5,000, which does
        ' not.
        Dim balance As Decimal = If(saved Is Nothing OrElse IsDBNull(saved), 0D, CDec(saved)) + If(AA.IsDeemedPositive, AA.Amount, -AA.Amount)
        If balance <= CDec(limit) Then Return False
        ' This is only a warning: the line is kept, and PostProcessing goes on to bills and cost
        ' centres.
        MessageBox.Show(Me, String.Format("{0}: credit limit {1:N2} exceeded, balance {2:N2} Dr.", AA.LedgerName, CDec(limit), balance), Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Return True
    End Function

    Private Sub ShowCurrentBalance()
    End Sub
    Private Sub ShowCurrentBalance(ByVal rowIndex As Integer, ByVal ledgerID As Integer, Optional ByVal EnteredAmount As Decimal = 0)
    End Sub

    Private Sub ShowDebitCreditTotal(Optional ByVal rowIndex As Integer = -1)
        Dim debit, credit As Decimal
        ' Both sums are recomputed over every row each time.
        CalculateDebitCreditTotal(debit, credit)
        ' The totals panel is indexed by column number, so the sums appear under the Debit and
        ' Credit columns.
        TotalsPanel1(eCol.DebitAmt) = debit.ToString("N2")
        TotalsPanel1(eCol.CreditAmt) = credit.ToString("N2")
    End Sub
    Private Sub ShowNegativeCashBalance(ByVal rowIndex As Integer, ByVal colIndex As Integer)
    End Sub
    Private Sub ShowNegativeCashBalanceOld(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal ledgerID As Integer)
    End Sub

    Private Sub StyleCreditAdjustmentRow(ByVal RowIndex As Integer)

    End Sub

    Private Sub UpdateCurBalanceOfLedgerCombo(ByVal rowIndex As Integer, Optional ByVal EnteredAmount As Decimal = 0)
    End Sub
    Private Sub UpdateGridWithNewDataTables(Optional ByVal Id As Integer = 0)

    End Sub
    Private Sub ValidateBILLALLOCATIONS_LIST(ByVal BAL As BillAllocations, ByVal V As GeneralVoucher)

    End Sub
    Private Function ValidateGridDoubleEntry(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
        ' Checks and applies one cell's new value according to its column; False rejects the edit,
        ' and values in any other column are accepted as typed.
        Select Case colIndex
            Case eCol.DrCr
                ' Only the exact texts Dr and Cr are accepted, and a change of side carries any
                ' amount across with it.
                If sValue <> "Dr" AndAlso sValue <> "Cr" Then Return False
                DrCrStyleRow(rowIndex, sValue = "Dr")
            Case eCol.Particulars
                ' The name is looked up in the ledger list for the row's side. Doubling
                ' apostrophes is how DataTable.Select quotes a string literal, so a name
                ' containing an apostrophe still matches.
                Dim found As DataRow() = GetDataTableForLedger(rowIndex, grd(rowIndex, eCol.DrCr).Text).Select("Name = '" & sValue.Replace("'", "''") & "'")
                ' An empty name is allowed and sets the row's Tag to Nothing, so the row no longer
                ' counts as a ledger line at save time.
                If found.Length = 0 AndAlso sValue <> String.Empty Then
                    grd.Notify(Text, "No ledger of that name.", rowIndex, colIndex)
                    Return False
                End If
                ' Choosing a ledger replaces the whole Tag, which drops any allocations kept for
                ' the previous ledger.
                ExtraData(rowIndex) = If(found.Length = 0, Nothing, New Hashtable From {{"LedgerID", CInt(found(0)("ID"))}})
                If found.Length > 0 Then
                    Dim AA As AccountingAllocation = GetAccountingAllocationObject(rowIndex)
                    ' The name is taken from the typed value, because the cell may not hold it
                    ' yet. A stock ledger of the kind then opens the item dialog straight away;
                    ' for any other ledger LoadInventoryAllocationForm returns with no effect.
                    AA.LedgerName = sValue
                    LoadInventoryAllocationForm(rowIndex, colIndex, AA)
                End If
            Case eCol.DebitAmt, eCol.CreditAmt
                ' An empty value clears the amount; anything IsNumeric accepts is stored as typed.
                If sValue <> String.Empty AndAlso Not IsNumeric(sValue) Then Return False
                grd.SetText(rowIndex, colIndex, sValue)
                ' The text is set first because GetAccountingAllocationObject reads the amount
                ' from the cell. Sub-entries run only for a non-empty amount on a row that has a
                ' ledger.
                If sValue <> String.Empty AndAlso GetProperty(rowIndex, "LedgerID") IsNot Nothing Then PostProcessing(rowIndex, colIndex, GetAccountingAllocationObject(rowIndex))
                ShowDebitCreditTotal(rowIndex)
                ' Totals are refreshed after every amount, and a balancing row appears when the
                ' last row leaves the two sides unequal.
                IfTotalsNotEqualThenAddNewRow(rowIndex, False)
        End Select
        Return True
    End Function

    Private Function HaspnlPaymentPeriodSetVisible() As Boolean

        Return False


    End Function

    Private Function IsVoucherClassSelectedInPymtRcptContra() As Boolean
        Return False
    End Function

#Region "Form Events Handler"

    Private Sub frmVoucher_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
    End Sub

    Private Sub frmVoucher_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: the type gives Kind and the data provider, the grid gets its columns, and
        ' only then is a voucher loaded. A voucher already in memory wins over VouchersID, and a
        ' VouchersID of 0 gives a blank entry.
        OnVoucherTypeChange()
        InitializeGrid()
        If OldVoucher IsNot Nothing Then LoadVoucher(CObj(OldVoucher)) Else LoadVoucher(VouchersID)
    End Sub

    Private Sub frmVoucher_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub frmVoucher_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub frmVoucher_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
#End Region


#Region "Code for tds in payment voucher (for journal not done here)"
    <System.Obsolete()> Private Function daycount(ByVal iid As Integer) As Integer


    End Function

    <System.Obsolete()> Private Function GetCurrentBalance(ByVal ledgerID As Integer) As Decimal

    End Function

    <System.Obsolete()> Private Function GetDrAmount(ByVal rowindex As Integer) As Decimal
    End Function

    <System.Obsolete()> Private Function GetLedgerAmount(ByVal rowIndex As Integer, ByVal TaxLedgerId As Integer, ByVal LederIdAmount As ArrayList) As Decimal
    End Function

    <System.Obsolete()> Private Function HasPartyAllocObjectAdded() As Boolean
        Return False
    End Function

    <System.Obsolete()> Private Function IsFirstTDSLedgerForDeduction() As Boolean

    End Function

    <System.Obsolete()> Private Function IsServiceTaxDetails(ByVal TaxLedgerId As Integer, ByVal rowIndex As Integer) As Boolean

        Return False
    End Function

    <System.Obsolete()> Private Function IsVoucherClassLedger(ByVal LedgerID As Integer) As Boolean

    End Function

    <System.Obsolete()> Private Function RoundOff(ByVal dNumber As Decimal, ByVal iRoundType As Integer, ByVal dLimit As Decimal) As Decimal
    End Function


#End Region

#Region "DeprecatedFunctions"
    <System.Obsolete()> Private Function IsLedgerOfType(ByVal LedgerID As Integer) As Boolean

    End Function

    <System.Obsolete()> Private Function GetObject() As Object
    End Function
#End Region

    Private Sub chkPaymentPeriod_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub chkPaymentPeriod_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cmbProject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cmbProject_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtNameOnReceipt_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

End Class
