#Region " Imports "

Imports BELMEVEL.MasterSaveEventArgs
Imports System.ComponentModel
Imports DRADEREL

Imports AppStartup
Imports Microsoft.Win32
Imports IXLATO.Utility.ApplicationData
Imports log4net

Imports GridExtensions

#End Region

''' <summary>
''' The grid, the footer labels and their layout are declared in the designer part of this partial
''' class. SetData and Parameters are the IInventoryAllocation members.
''' </summary>
Public Class frmInventoryAllocationNew : Inherits XtraBaseDialog : Implements IInventoryAllocation

#Region " Private Variables "

#End Region

#Region " Constructor "

    ''' <summary>
    ''' InitializeComponent must run after MyBase.New, because the designer code applies resources
    ''' to controls inherited from XtraBaseDialog and adds the footer labels to pnl_Footer.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Forms Handler "

    Private Sub grd_CurrentCellActivated(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.CurrentCellActivated
    End Sub
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
    End Sub
    ''' <summary>
    ''' rowIndex, colIndex and Cancel are passed by reference, so values assigned here reach the
    ''' code that raised the event.
    ''' </summary>
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
    End Sub
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus
    End Sub
    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys) Handles grd.CurrentCellAltKeyDown
    End Sub
    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grd.CurrentCellKeyDown
    End Sub
    Private Sub frmInventoryAllocationNew_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles MyBase.Accept
    End Sub
    Private Sub frmInventoryAllocationNew_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' Windows Forms raises Closing before FormClosing with the same arguments, so a Cancel set
    ''' here is already true in FormClosing's e.Cancel.
    ''' </summary>
    Private Sub frmInventoryAllocationNew_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
    Private Sub frmInventoryAllocationNew_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub
#End Region

#Region " Form Methods "
    Private Function AcceptScreen() As Boolean
    End Function

    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
    End Sub
    Private Sub BeforeLoad()

    End Sub
    Private Sub CheckStandardSellingRate(ByVal irow As Integer, ByVal Abbr As String, ByVal ItemId As Integer, ByVal VoucherDate As Date)
    End Sub
    Private Function CloseForm(ByVal iRow As Integer) As Boolean
    End Function
    Private Sub CreateBatchAllocationXML(ByVal IA As InventoryAllocation)
    End Sub
    Private Function DisplayAdditionalCostForm(ByVal rowIndex As Integer, ByVal IA As InventoryAllocation) As Integer
    End Function
    Private Function DisplayCostAllocationForm(ByVal IA As InventoryAllocation, ByVal BA As BatchAllocation) As Boolean
    End Function
    Private Sub DisplayInventoryAllocationForm(ByVal rowIndex As Integer, ByVal IA As InventoryAllocation)
    End Sub
    Private Function DisplayItemAllocationForm(ByVal rowIndex As Integer, ByVal IA As InventoryAllocation) As Boolean
    End Function
    Private Function DisplaySerialNoForm(ByVal IA As InventoryAllocation) As Boolean
    End Function
    Private Sub DisplayUnitsForm(ByVal IA As InventoryAllocation)
    End Sub
    Private Function FillAdditionalCost(ByVal rowIndex As Integer, ByVal AddDetailsCost As AdditionalDetails, ByVal dAmount As Decimal) As Integer
    End Function
    Private Function FillAdditionalCost(ByVal rowIndex As Integer, ByVal BAL As BatchAllocations) As Integer
    End Function
    Private Function FillDefault_PriceListRate(ByVal IA As InventoryAllocation) As Decimal
    End Function
    Private Function GetInventoryAllocationObject(ByVal iRow As Integer) As InventoryAllocation
    End Function
    Private Function GetStockItemDataTable() As DataTable
    End Function
    Private Sub GridLoad()

    End Sub
    Private Sub RemoveRows(ByVal rowIndex As Integer)
    End Sub
    Private Sub RemoveRows(ByVal rowIndex As Integer, ByVal TypeOfRow As String)
    End Sub
    Public Sub SetData() Implements IInventoryAllocation.SetData
    End Sub
    ''' <summary>
    ''' IA is optional and defaults to Nothing.
    ''' </summary>
    Private Sub StyleItemDetails(ByVal rowIndex As Integer, Optional ByVal IA As InventoryAllocation = Nothing)
    End Sub
    ''' <summary>
    ''' iToRow is optional and defaults to 0.
    ''' </summary>
    Private Sub StyleOnlyDisplay(ByVal iFromRow As Integer, Optional ByVal iToRow As Integer = 0)
    End Sub
    Private Sub UpdateItemDataTable()
    End Sub
    Private Sub UpdateItemRowsAfterCtrlEnter(ByVal rowIndex As Integer, ByVal ID As Integer)
    End Sub
    ''' <summary>
    ''' rowIndex and colIndex are passed by reference, so the caller sees any cell this function
    ''' moves to.
    ''' </summary>
    Public Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
    End Function
#End Region

  ''' <summary>
  ''' Auto-implemented, so it holds only what callers assign.
  ''' </summary>
  Public Property Parameters() As ParamInventoryAllocation Implements IInventoryAllocation.Parameters
End Class
