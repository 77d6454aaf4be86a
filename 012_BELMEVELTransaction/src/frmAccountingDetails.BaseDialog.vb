' Event handling for the accounting-details dialog, driven by the grid grd and by caller state in
' _Parameters and mParameters. Load copies the mode and read-only flags into mParameters._Caller,
' resets the row pointer, then runs BeforeLoad and, depending on the document identifier,
' GridLoad. Validating a cell depends on its column: account names go to ValidateGrid, a current
' balance moves focus to the amount and decides whether rows stay editable, and an amount clears
' the cost-allocation rows below, calls SetData, updates the row's AccountingAllocation and
' recomputes the total. A close by the user only hides the form, and a close may also fill in the
' child allocation's amount.
Option Explicit On
Imports DRADEREL
Imports System.ComponentModel
Imports GridExtensions
Imports WCLcs

Partial Friend Class frmAccountingDetails
    Inherits BaseDialog
    Implements IAccountingDetails, ITrackFeatures

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Property Parameters() As ParamAccountingDetails Implements IAccountingDetails.Parameters
        Get
            Return Nothing
        End Get
        Set(ByVal value As ParamAccountingDetails)
        End Set
    End Property

    ''' <summary>
    ''' Alt+Delete removes the current row unless the caller's flags protect it, and a protected row
    ''' gets CancelEntry instead. Only rows with an index above 1 are deleted, so rows 0 and 1 are
    ''' never removed by this path.
    ''' </summary>
    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys) Handles grd.CurrentCellAltKeyDown


        Select Case keyCode

            Case Keys.Delete
                Dim iRow As Integer
                Dim bDelRow As Boolean = True

                With grd
                    iRow = .CurrentCell.rowIndex

                    ' With identifier "D" a row is protected when it holds at least five values
                    ' and mDhruvIndicator is set. With "E" it needs exactly seven values and
                    ' mEordIndicator. Any other identifier leaves bDelRow True.
                    If _Parameters._Caller.mCharControlIdentifier = "D" Then
                        If .ActiveRowValues.Count >= 5 AndAlso _Parameters._Caller.mDhruvIndicator Then
                            bDelRow = False
                        End If

                    ElseIf _Parameters._Caller.mCharControlIdentifier = "E" Then
                        If .ActiveRowValues.Count = 7 AndAlso _Parameters._Caller.mEordIndicator Then
                            bDelRow = False
                        End If
                    End If

                    If bDelRow Then

                        If iRow > 1 Then
                            Me.DelRow(iRow)
                        End If
                    Else
                        .CancelEntry()
                    End If
                End With

        End Select

    End Sub


    ''' <summary>
    ''' Keys.Return has the same value as Keys.Enter. Enter and Tab are marked handled while column
    ''' 1 is active, so the grid does not act on them there. Other columns pass them through.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grd.KeyDown
        Select Case e.KeyCode

            Case Keys.Enter, Keys.Return, Keys.Tab

                With grd
                    If .ActiveCol = 1 Then

                        e.Handled = True
                    End If
                End With

        End Select

    End Sub

    ''' <summary>
    ''' Each column has its own validation, and setting Cancel rejects the cell. Any exception in
    ''' the body is caught and dropped, so grid changes made before the failure remain in place.
    ''' </summary>
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
        Dim TotalVal As Decimal
        Try
            Select Case colIndex

                Case LedgerDetails.AccountName

                    ' The row and column are passed ByRef through to ValidateGrid, so any change
                    ' it makes to them reaches the grid event's caller.
                    If Not ValidateGrid(rowIndex, colIndex, value, ID) Then
                        Cancel = True
                    End If
#If FRANCE_VERSION = 0 Then
                ' This case is compiled only when FRANCE_VERSION is 0. Otherwise the
                ' current-balance column matches no case and nothing happens.
                Case LedgerDetails.CurrentBalance
                    With grd
                        ' A blank value is ignored. Otherwise Val reads the leading number, so
                        ' "75x" is stored in mCurBal as 75.
                        If value <> String.Empty Then

                            mCurBal = Val(value)


                            ' The balance cell is painted like the account-name label, the amount
                            ' is reset to "0.00", and focus moves to that amount cell before
                            ' SecondStyle styles the row with the balance.
                            .SetCellBackColor(rowIndex, LedgerDetails.CurrentBalance, lbl_AccountName.BackColor)
                            .ActiveCol = LedgerDetails.Amount
                            .SetCell(rowIndex, LedgerDetails.Amount, "0.00")
                            .ActiveRow = rowIndex
                            .SetActiveCell(rowIndex, LedgerDetails.Amount)


                            Call SecondStyle(rowIndex, mCurBal)


                            ' Editing stays enabled when the next row or this row has a non-blank
                            ' account name, and the RowCount checks keep each lookup inside the
                            ' grid. Otherwise the grid becomes read-only, the row is cleared from
                            ' account name to amount, and the cost-allocation rows from the next
                            ' row on are removed.
                            If rowIndex + 1 < .RowCount AndAlso .GetCellValue(rowIndex + 1, LedgerDetails.AccountName).Trim() <> String.Empty Then
                                .ReadOnly = False
                                .AllowInsert = True
                                .AllowDelete = True
                            ElseIf rowIndex < .RowCount AndAlso .GetCellValue(rowIndex, LedgerDetails.AccountName).Trim() <> String.Empty Then
                                .ReadOnly = False
                                .AllowInsert = True
                                .AllowDelete = True
                            Else
                                .ReadOnly = True
                                .AllowInsert = False
                                .AllowDelete = False
                                .ClearRange(rowIndex, LedgerDetails.AccountName, rowIndex, LedgerDetails.Amount)
                                Me.DeleteCostAllocationRows(rowIndex + 1)
                            End If

                        End If
                    End With

#End If
                ' Cost-allocation rows after this row are dropped and SetData runs before the
                ' allocation object is touched. The total is recomputed last, from the amount
                ' cell.
                Case LedgerDetails.Amount

                    'Set Default Costing Amount
                    With grd
                        Me.DeleteCostAllocationRows(rowIndex + 1)
                        Me.SetData()
                        If mParameters._Caller.isUpdating = True Then
                            ' Val gives 0 for blank or non-numeric text, so the allocation update
                            ' is skipped and the total is still calculated.
                            If Val(.GetCellValue(rowIndex, 1)) <> 0 Then
                                ' The allocation is updated only while the caller is updating. It
                                ' takes the active cell's numeric value, and the current balance
                                ' shown for its account is refreshed with that amount.
                                Dim CA As DRADEREL.AccountingAllocation = Me.GetAccountingObject(rowIndex)
                                CA.Amount = .ActiveCellFloat
                                Me.ShowCurrentBalance(rowIndex, CA.AccountId, CA.Amount)
                            End If
                        End If

                        ' TotalAmount gets the row and its amount text converted by Val, so
                        ' "250.00" is passed as 250.
                        TotalVal = TotalAmount(rowIndex, Val(.GetCellValue(rowIndex, LedgerDetails.Amount)))
                    End With
            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus

    End Sub
    ''' <summary>
    ''' Enter or Tab in the amount column recomputes the total. Only Enter also runs SetData and
    ''' copies the active cell's value into the row's AccountingAllocation. That copy is skipped
    ''' only when column 1 holds exactly "0", so a blank or "0.00" still goes through.
    ''' </summary>
    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grd.CurrentCellKeyDown

        Dim iRow As Integer, iCol As Integer
        Dim bDelRow As Boolean = True
        Dim TotalVal As Decimal
        With grd
            iRow = .ActiveRow
            iCol = .ActiveCol

            Select Case e.KeyCode

                Case Keys.Enter, Keys.Tab

                    If iCol = LedgerDetails.Amount Then
                        If e.KeyCode = Keys.Enter Then
                            Call Me.SetData()
                            If .GetCellValue(iRow, 1) <> "0" Then
                                Dim CA As DRADEREL.AccountingAllocation = Me.GetAccountingObject(iRow)
                                CA.Amount = .ActiveCellFloat
                            End If
                        End If
                        TotalVal = TotalAmount(iRow, Val(.GetCellValue(iRow, LedgerDetails.Amount)))

                    End If

            End Select
        End With

    End Sub
    ''' <summary>
    ''' A close by the user is cancelled and the form hidden, so the instance and its grid stay
    ''' available. The back-fill below runs on every close, whatever the reason.
    ''' </summary>
    Private Sub frmAccountingDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim CA As DRADEREL.AccountingAllocation, Amt As Decimal
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
        ' When the XML check reports tampering under identifier "D", no back-fill is done.
        If Me.IsXmlTamperedWith = True AndAlso _Parameters._Caller.mCharControlIdentifier = "D" Then

        Else
            ' Back-fill needs a child accounting row and mChildVouchersAcc of 0. On top of that it
            ' needs one of three things: the child has zero amount and zero quantity while its
            ' grid amount is nonzero, or mTransId is 5, or the identifier is "T" with mCompId 1.
            ' The string "0.00" is converted to the number 0 for the comparison with Val.
            If mChildRowIAc IsNot Nothing AndAlso mChildVouchersAcc = 0 AndAlso _
                        (((mChildRowIAc.Amount = 0 AndAlso mChildRowIAc.Qty = 0 AndAlso Val(grd.GetCellValue(mChildRowIAc.AccountingAllocationIndex, LedgerDetails.Amount)) <> "0.00") OrElse _Parameters._Caller.mTransId = 5) OrElse _
                        (_Parameters._Caller.mCharControlIdentifier = "T" AndAlso _Parameters._Caller.mCompId = 1)) Then

                ' When the child's own amount is 0, mElementAmount is used instead. For example, a
                ' child amount of 0 with an element amount of 500 gives 500.
                Amt = mChildRowIAc.Amount

                If Amt = 0.0 Then
                    Amt = mElementAmount
                End If

                ' Cost-allocation rows from the material-centre row's sequence number onward are
                ' removed before the allocation object is fetched.
                If Not mChildRowIAMaterialCenter Is Nothing Then
                    Call Me.DeleteCostAllocationRows(mChildRowIAMaterialCenter.SequenceNumber)
                End If


                CA = Me.GetAccountingObject(mChildRowIAc.AccountingAllocationIndex)

                ' The allocation is filled only while its amount is still 0. It is never filled
                ' when mCompId is 1 with ledger type "2130" under "D" or "2231" under "E", so
                ' those keep 0.
                If CA.Amount = 0.0 AndAlso Not (_Parameters._Caller.mCompId = 1 AndAlso _
                                               ((_Parameters._Caller.mActLedTypeId = "2130" AndAlso _Parameters._Caller.mCharControlIdentifier = "D") OrElse _
                                                (_Parameters._Caller.mActLedTypeId = "2231" AndAlso _Parameters._Caller.mCharControlIdentifier = "E"))) Then
                    CA.Amount = Amt
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Document identifiers "7" and "9" skip loading altogether, which leaves mRowIdx, the mode
    ''' flags and the grid untouched. Otherwise the display-only mode forces read-only before both
    ''' flags are copied to mParameters._Caller.
    ''' </summary>
    Private Sub frmAccountingDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _Parameters._Caller.mDocIdentifier = "7" OrElse _Parameters._Caller.mDocIdentifier = "9" Then Exit Sub
        mRowIdx = 1
        If _Parameters._Caller.mMode = ACCOUNTING_ALLOCATION_MODE.ModeDisplayOnly Then _Parameters._ReadOnly = True
        mParameters._Caller.mMode = _Parameters.Mode
        mParameters._Caller.mReadOnly = _Parameters.ReadOnly
        grd.GridModified = False
        Call Me.BeforeLoad()

        ' For identifiers "5", "1", "10" and "18", the grid loads when RowIndex is 1. With any
        ' other RowIndex it loads only when a material-centre row exists whose allocation index is
        ' not above the child accounting row's. Every other identifier always loads.
        If _Parameters._Caller.mDocIdentifier = "5" Or _Parameters._Caller.mDocIdentifier = "1" Or _Parameters._Caller.mDocIdentifier = "10" Or _Parameters._Caller.mDocIdentifier = "18" Then
            If mParameters.RowIndex <> 1 Then
                If Not mChildRowIAMaterialCenter Is Nothing Then
                    If Not mChildRowIAMaterialCenter.AccountingAllocationIndex > mChildRowIAc.AccountingAllocationIndex Then
                        Call GridLoad()
                    End If
                End If
            Else
                Call GridLoad()
            End If
        Else
            Call GridLoad()
        End If

    End Sub
    ''' <summary>
    ''' Acceptance is vetoed only while the form is visible and AcceptScreen returns False. A hidden
    ''' form leaves e.Cancel as it was passed in.
    ''' </summary>
    Private Sub frmAccountingDetails_Accept(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Accept
        If Me.Visible Then
            If Not Me.AcceptScreen Then
                e.Cancel = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' While the form is visible, the close goes ahead unless the caller is still updating. When
    ''' the form is hidden, e.Cancel is left unchanged.
    ''' </summary>
    Private Sub frmAccountingDetails_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Me.Visible Then
            e.Cancel = False
            If mParameters._Caller.isUpdating = True Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Function AcceptScreen() As Boolean
        Return False
    End Function

    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
    End Sub

    Private Sub BeforeLoad()
    End Sub

    Private Sub DeleteCostAllocationRows(ByVal StartRow As Integer)
    End Sub

    Private Sub DelRow(ByVal dRow As Integer)
    End Sub

    Private Function DisplayCostAllocationForm(ByVal iRow As Integer) As Boolean
        Return False
    End Function

    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
    End Sub

    Private Function GetAccountingObject(ByVal rowIndex As Integer) As DRADEREL.AccountingAllocation
        Return Nothing
    End Function

    Private Function GetLedgerDataTable(ByVal iRow As Integer) As DataTable
        Return Nothing
    End Function

    Private Sub GridLoad()
    End Sub

    Private Sub PlusMinus_Cost_LastRow(ByVal StartRow As Integer, ByVal RowValue As Decimal)
    End Sub

    Private Sub SecondStyle(ByVal iRow As Integer, ByVal mCurBal As Decimal)
    End Sub

    Public Sub SetData()
    End Sub

    Private Sub ShowCurrentBalance(ByVal iRow As Integer, ByVal iLedgerID As Integer, Optional ByVal currentRowAmount As Decimal = 0D)
    End Sub

    Private Sub StyleLedgerNames(ByVal iRow As Integer, Optional ByVal AA As DRADEREL.AccountingAllocation = Nothing)
    End Sub

    Private Sub StyleOnlyDisplay(ByVal iRow As Integer)
    End Sub

    Private Function TotalAmount(ByVal currentRow As Integer, ByVal amount As Decimal) As Decimal
        Return Nothing
    End Function

    Private Sub UpdateDataTableAfterLedgerSave()
    End Sub

    Private Function ValidateGrid(ByRef iRow As Integer, ByRef iCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
        Return False
    End Function

    Private Function ValidateXML() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' The Obsolete attribute makes the compiler warn at any call site of this function.
    ''' </summary>
    <Obsolete()> _
    Private Function CalculateTotalAllocatedAmount(ByVal endRow As Integer, ByVal startRow As Integer, ByVal iCol As Integer, ByVal endRowAmount As Decimal) As Decimal
        Return Nothing
    End Function
End Class
