' Declares a Friend TCS tax details dialog on BaseDialog that exposes a typed Parameters property,
' three write-only setters and SetData through ITCSTaxDetails, and overrides the AfterMasterSave2
' hook. It attaches handlers to five form events: Closing, FormClosing, KeyDown, Load and Accept.
' It also attaches handlers to six events of grd. As the bodies stand, every setter, handler and
' procedure returns without acting, and each function returns its type's default, such as False or
' Nothing.
Imports Syncfusion.Windows.Forms.Grid
Imports DRADEREL
Imports System.ComponentModel
Imports GridExtensions
Imports Syncfusion.Grid
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports BELMEVEL.Masters
Imports System.Windows.Forms
Imports Syncfusion.Windows.Forms
Partial Friend Class frmTcsTaxDetails
    Inherits BaseDialog
    Implements ITCSTaxDetails
#Region "Variable Declaration"
    Private mblnIsLoaded As Boolean = False
    ''' <summary>
    ''' Has no initializer, so it is Nothing until assigned.
    ''' </summary>
    Private mdtTaxType As DataTable

#End Region
#Region "Constructor"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#End Region
#Region "Interface members"
    Public Overloads Property Parameters() As ParamTCSTaxDetails Implements ITCSTaxDetails.Parameters
#End Region
#Region "Properties"
    ''' <summary>
    ''' Write-only with an empty setter, so an assigned value is discarded and cannot be read back.
    ''' </summary>
    Public WriteOnly Property SetAccountName() As String
        Set(ByVal value As String)
        End Set
    End Property

    Public WriteOnly Property SetAmount() As String
        Set(ByVal value As String)
        End Set
    End Property

    Public WriteOnly Property SetTotalAmount() As String
        Set(ByVal value As String)
        End Set
    End Property
#End Region
#Region "Private Methods"
    Private Function AcceptScreen() As Boolean
    End Function

    ''' <summary>
    ''' Overrides the base dialog's after-save hook. Since the body is empty, the base version is
    ''' not called from here.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
    End Sub

    Private Sub BeforeLoad()
    End Sub

    Private Function BillTypeDataSource() As System.Collections.Specialized.StringCollection
    End Function

    Private Function CheckAllDataBeforeClosing() As Boolean
    End Function

    Private Function CheckTotal_DeleteExtraRows(ByVal iRow As Integer, ByVal sValue As String, ByRef DebitColumnTotal As Decimal, ByRef CreditColumnTotal As Decimal) As Boolean
    End Function

    Private Sub FillDataCommon()
    End Sub

    Private Function GetObject(ByVal rowIndex As Integer) As TaxBillAllocation
    End Function

    ''' <summary>
    ''' VouchersID defaults to 0 when a caller leaves it out.
    ''' </summary>
    Private Function GetPendingBillsDataTable(ByVal LedgerID As Integer, ByVal dRow As Integer, ByVal VouchDate As Date, Optional ByVal VouchersID As Integer = 0) As DataTable
    End Function

    Private Sub GridLoad()
    End Sub

    Private Function IsAgstRefNameValid() As Boolean
    End Function

    ''' <summary>
    ''' DebuggerHidden stops the debugger from stepping into this function or halting on breakpoints
    ''' inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerHidden()> _
    Private Function IsPreAllocateMode() As Boolean
    End Function

    Private Function IsTotalValid() As Boolean
    End Function

    Private Function ReturnCreditDays_With_Amount(ByVal mVoucherNo As String, ByVal dRow As Integer) As Boolean
    End Function

    Private Function SecondStyle(ByVal iRow As Integer, ByVal TextDate As String) As Boolean
    End Function

    <System.Diagnostics.DebuggerHidden()> _
    Private Sub SetBalanceAmount(ByVal rowIndex As Integer, ByVal dAmount As Decimal)
    End Sub

    Public Sub SetData() Implements ITCSTaxDetails.SetData
    End Sub

    Private Sub SetRefTypeCombo(ByVal nRow As Integer)
    End Sub

    ''' <summary>
    ''' IsThisNewRow defaults to False and TB to Nothing when omitted.
    ''' </summary>
    Private Sub StyleRefType(ByVal nRow As Integer, ByVal mType As String, Optional ByVal IsThisNewRow As Boolean = False, Optional ByVal TB As TaxBillAllocation = Nothing)
    End Sub

    Private Function ValidateDrCr(ByRef rowIndex As Integer, ByVal sValue As String) As Boolean
    End Function

    Private Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal sValue As String) As Boolean
    End Function
#End Region
#Region "Form Events"
    ''' <summary>
    ''' Closing and FormClosing are both raised each time the form closes, so work placed in either
    ''' handler runs on every close.
    ''' </summary>
    Private Sub frmTcsTaxDetails_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

    ''' <summary>
    ''' A form-level KeyDown receives keys typed into child controls such as grd only when
    ''' KeyPreview is enabled.
    ''' </summary>
    Private Sub frmTcsTaxDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    End Sub

    Private Sub frmTcsTaxDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub frmTcsTaxDetails_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles Me.Accept
    End Sub

    Private Sub frmTcsTaxDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub
#End Region
#Region "GridEvents"
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus
    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
    End Sub

    ''' <summary>
    ''' Handles the grid event raised before a cell's drop-down list opens.
    ''' </summary>
    Private Sub grd_CurrentCellShowingDropDown(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCurrentCellShowingDropDownEventArgs) Handles grd.CurrentCellShowingDropDown
    End Sub

    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys) Handles grd.CurrentCellAltKeyDown
    End Sub

    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.CurrentCellKeyDown
    End Sub
#End Region

    ''' <summary>
    ''' With a private constructor and no members, RefType cannot be created by code outside itself
    ''' and carries nothing of its own.
    ''' </summary>
    Private Class RefType
        Private Sub New()
        End Sub
    End Class

End Class
