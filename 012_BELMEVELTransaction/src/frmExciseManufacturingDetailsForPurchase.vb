' Collects excise duty details for a purchase in a grid whose rows each carry a
' DRADEREL.ExciseDutyAllocation in the tag of column COL_EAD. In default mode, F2 in the grid key
' handler gets or creates that row's allocation and sends it through Main.PopExciseDutyAllocation,
' along with the price list, stock item, group and voucher type from mParameters. Nonzero results
' are then copied into the row's cells and totals are refreshed. F2 on the form instead hands the
' allocation found in the row tags to Main.PopExciseAllocation. Accept checks the active cell and
' records row 0's amount as the opening balance, and closing with Cancel drops both. The
' Parameters property reads and writes mvParam, while the handlers and SetData work on
' mParamExciseDetails and mParameters.
#Region " Imports "
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports VSCSStartClass
#End Region

Public Class frmExciseManufacturingDetailsForPurchase
    Implements IExciseDetails

#Region " Variable Declaration "
    ''' <summary>
    ''' Backing field of Parameters; the handlers, GridLoad and SetData read mParamExciseDetails and
    ''' mParameters instead of this field.
    ''' </summary>
    Private mvParam As ParamExciseDetails
    Private mParamExciseDetails As ParamExciseDetails
    Private mParameters As ParamExciseDetails
    ''' <summary>
    ''' Basic duty amount of row 0, read on Accept and set back to Nothing when the dialog is
    ''' cancelled; typed Object because it holds whatever the grid cell returns.
    ''' </summary>
    Private mOpeningBalance As Object
    ''' <summary>
    ''' Column 0 carries the allocation object in its cell tag, and columns 1 to 8 show quantity,
    ''' rate and each duty amount copied from it.
    ''' </summary>
    Private Const COL_EAD As Integer = 0
    Private Const COL_QUANTITY As Integer = 1
    Private Const COL_RATE As Integer = 2
    Private Const COL_AMOUNT As Integer = 3
    Private Const COL_CVDAMOUNT As Integer = 4
    Private Const COL_SADAMOUNT As Integer = 5
    Private Const COL_ADEAMOUNT As Integer = 6
    Private Const COL_NCCDAMOUNT As Integer = 7
    Private Const COL_ADECESSAMOUNT As Integer = 8
#End Region
#Region "Properties"
    Public Property Parameters() As ParamExciseDetails Implements IExciseDetails.Parameters
        'Property is defined to set the Field Object.
        Get
            Return mvParam
        End Get
        Set(ByVal Value As ParamExciseDetails)
            mvParam = Value
        End Set
    End Property

#End Region

#Region "Events"
    Private Sub frmExciseDetailsForPurchase_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles Me.Accept
        ' A False from AcceptScreen sets Cancel and keeps the form open, but the opening balance
        ' below is still read from row 0 either way.
        e.Cancel = Not AcceptScreen()
        mOpeningBalance = grd.Item(0, COL_AMOUNT)
    End Sub

    Private Sub frmExciseDetailsForPurchase_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only a Cancel result discards the parameter object and opening balance, so nothing
        ' entered is carried back; any other result keeps them.
        If Me.DialogResult = DialogResult.Cancel Then
            mParamExciseDetails = Nothing : mOpeningBalance = Nothing
            Exit Sub
        End If
    End Sub

    Private Sub frmExciseDetailsForPurchase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Dim EAObj As DRADEREL.ExciseAllocation = GetExciseAllocationObject()
            ' When no row tag holds an allocation, F2 does nothing.
            If EAObj Is Nothing Then Exit Sub
            EAObj.AcceptChanges()
            Call Main.PopExciseAllocation(EAObj, Me.grd.ActiveRowIndex, Me.grd.ActiveColIndex)
        End If
    End Sub
    Private Sub frmExciseDetailsForPurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call GridLoad()
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' The duty popup is offered only in default mode, and only for F2.
        If Me.mParamExciseDetails.isDefault = True Then
            If e.KeyCode = Keys.F2 Then
                ' RateOfDuty goes into the popup call as 0 and is not read afterwards.
                Dim RateOfDuty As Decimal = 0.0
                Dim iRow As Integer = Me.grd.GetRowIndex(Me.grd.Row)
                ' This never returns Nothing, because a new allocation is created and stored in
                ' the row tag when the row has none.
                Dim EAD As DRADEREL.ExciseDutyAllocation = GetExciseDutyAllocationObject(iRow)
                EAD.AcceptChanges()

                Call Main.PopExciseDutyAllocation(Me.mParamExciseDetails.DefaultExciseLedgerId, EAD, Me.mParameters.PropPriceList, Me.mParameters.PropStockItem, Me.mParameters.PropAccGroup, Me.mParameters.PropVoucherType, Me.grd.ActiveRowIndex, RateOfDuty, Me.grd.ActiveColIndex)

                ' Each value is copied only when nonzero, so a zero from the popup keeps the
                ' cell's earlier value; e.g. Quantity 10 and Rate 0 set the quantity cell to 10
                ' and leave the rate cell as it was.
                If EAD.Quantity <> 0 Then grd.Item(iRow, COL_QUANTITY) = EAD.Quantity
                If EAD.Rate <> 0 Then grd.Item(iRow, COL_RATE) = EAD.Rate
                If EAD.BasicExciseDutyAmount <> 0 Then grd.Item(iRow, COL_AMOUNT) = EAD.BasicExciseDutyAmount
                If EAD.CVDAmount <> 0 Then grd.Item(iRow, COL_CVDAMOUNT) = EAD.CVDAmount
                If EAD.SADAmount <> 0 Then grd.Item(iRow, COL_SADAMOUNT) = EAD.SADAmount
                If EAD.ADEAmount <> 0 Then grd.Item(iRow, COL_ADEAMOUNT) = EAD.ADEAmount
                If EAD.NCCDAmount <> 0 Then grd.Item(iRow, COL_NCCDAMOUNT) = EAD.NCCDAmount
                If EAD.ADHELCESSAmount <> 0 Then grd.Item(iRow, COL_ADECESSAMOUNT) = EAD.ADHELCESSAmount


                ' Totals are recomputed after the row's cells change.
                Call ShowTotal()
            End If
        End If
    End Sub

#End Region
#Region "Methods"
    Private Sub BeforeLoad()
        Me.Top = 270
    End Sub

    Private Sub GridLoad()
        ' Outside default mode, and only when mParameters and its transactions exist, the running
        ' total is reset and each tax collection is cleared, so a reused parameter object starts
        ' empty.
        If mParamExciseDetails.isDefault = True Then

            Call SetDefaultValues()
        Else
            If Me.mParameters Is Nothing Then Exit Sub
            If Not Me.mParameters.PropTransactions Is Nothing Then
                Me.mParamExciseDetails.mlrTotal = 0
                Me.mParamExciseDetails.LstLR = Nothing
                Me.mParamExciseDetails.SST = Nothing
                Me.mParamExciseDetails.CST = Nothing
                Me.mParamExciseDetails.WCT = Nothing
                Me.mParamExciseDetails.POR = Nothing
                Me.mParamExciseDetails.CSTAXEXM = Nothing
                Me.mParamExciseDetails.EntryTax = Nothing
                Me.mParamExciseDetails.MunicipleTax = Nothing

                Me.mParamExciseDetails.CustomDuty = Nothing
                Me.mParamExciseDetails.ExciseDuty = Nothing
                Me.mParamExciseDetails.ServiceTax = Nothing
                Me.mParamExciseDetails.SalesTaxExempted = Nothing
            End If
        End If
    End Sub

    Private Function AcceptScreen() As Boolean
        ' The result is whatever ValidateGrid returns for the active cell alone, with ID 0.
        If ValidateGrid(Me.grd.ActiveRowIndex, Me.grd.ActiveColIndex, Me.grd.Item(Me.grd.ActiveRowIndex, Me.grd.ActiveColIndex), 0) = False Then Return False
        Return True
    End Function

    Private Function ValidateGrid(ByRef iRow As Integer, ByRef iCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean


    End Function

    ''' <summary>
    ''' Clears the same tax collections as GridLoad but leaves mlrTotal untouched, and does nothing
    ''' when mParamExciseDetails is Nothing.
    ''' </summary>
    Public Sub SetData() Implements IExciseDetails.SetData
        'The data is taken from the data grid which is used to update the mvParam Property.
        If mParamExciseDetails IsNot Nothing Then
            Me.mParamExciseDetails.LstLR = Nothing
            Me.mParamExciseDetails.SST = Nothing
            Me.mParamExciseDetails.CST = Nothing
            Me.mParamExciseDetails.WCT = Nothing
            Me.mParamExciseDetails.POR = Nothing
            Me.mParamExciseDetails.CSTAXEXM = Nothing
            Me.mParamExciseDetails.EntryTax = Nothing
            Me.mParamExciseDetails.MunicipleTax = Nothing

            Me.mParamExciseDetails.CustomDuty = Nothing
            Me.mParamExciseDetails.ExciseDuty = Nothing
            Me.mParamExciseDetails.ServiceTax = Nothing
            Me.mParamExciseDetails.SalesTaxExempted = Nothing
        End If
    End Sub

#End Region

#Region " Grid Events & Methods "

#Region "Add Row Methods"
    Private Sub AddNewRow(ByVal iRow As Integer, Optional ByVal IsCommonAssessableValue As Boolean = True, Optional ByVal EAD As DRADEREL.ExciseDutyAllocation = Nothing)

    End Sub

    Private Function GetExciseDetailsforStockItemDatatable() As _
               DataTable
        ' Exit Function returns Nothing when there is no parameter object or transaction, so
        ' callers must handle a Nothing table.
        If Me.mParamExciseDetails Is Nothing Then Exit Function
        If Me.mParamExciseDetails.mTransaction Is Nothing Then Exit Function
        Return Me.mParamExciseDetails.mTransaction.GetExciseDetailsforStockItemDatatable()
    End Function


#End Region

#Region "Grid Check Validate cell and After Validate Cell Event"


    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

    End Sub

    Private Sub SetDefaultValues()

    End Sub

    Private Function SetDefaultCVDOnImport(ByVal EAD As DRADEREL.ExciseDutyAllocation, ByVal RowIndex As Integer, ByVal RateOfDuty As Decimal, ByRef BasicExciseDutyAmount As Decimal, ByRef CVDAmount As Decimal) As Boolean

    End Function

    Private Sub ShowTotal()

    End Sub


#End Region

#Region " GetExciseDutyAllocationObject "

    ''' <summary>The duty allocation held in the row's tag; a new one when the row has none.</summary>
    Private Function GetExciseDutyAllocationObject(ByVal iRow As Integer) As DRADEREL.ExciseDutyAllocation
        ' TryCast yields Nothing for an empty tag or a tag of another type, and in both cases a
        ' new allocation replaces it in the tag.
        Dim ead As DRADEREL.ExciseDutyAllocation = TryCast(Me.grd.GetCellInfo(iRow, COL_EAD).Tag, DRADEREL.ExciseDutyAllocation)
        If ead Is Nothing Then ead = New DRADEREL.ExciseDutyAllocation : Me.grd.GetCellInfo(iRow, COL_EAD).Tag = ead
        Return ead
    End Function

    Private Function GetExciseAllocationObject() As DRADEREL.ExciseAllocation
        Dim exciseAllocationObject As DRADEREL.ExciseAllocation = Nothing

        ' The last row with a non-empty tag wins; DirectCast throws InvalidCastException if that
        ' tag is not an ExciseAllocation.
        For iRow As Integer = 0 To grd.RowCount
            If IsNothing(Me.grd.GetCellInfo(iRow, COL_EAD).Tag) = False Then
                exciseAllocationObject = DirectCast(Me.grd.GetCellInfo(iRow, COL_EAD).Tag, DRADEREL.ExciseAllocation)
            End If
        Next

        Return exciseAllocationObject
    End Function

#End Region

#End Region

#Region " Unsupported "

    Private Sub GetTotalAmount()


    End Sub

    Private Sub AutoGenerateRG23SlNo()
    End Sub

    Private Function IsRG23SlNoAlreadyExists(ByVal RG23SlNo As String) As Boolean
        ' Reports every serial number as already existing.
        Return True
    End Function
#End Region


End Class
