' Declares a TCS details dialog on BaseDialog that exposes a typed Parameters property and SetData
' through ITCSDetails. It also wires the Accept, Load and FormClosing form events and the two
' validation events of grd. As the bodies stand, every handler and procedure returns without
' acting. Each function returns the default of its return type, such as False, 0 or Nothing.
Imports GridExtensions
Imports System.ComponentModel
Imports Syncfusion.Grid
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports DRADEREL
Imports System.Windows.Forms
Imports Syncfusion.Windows.Forms
Partial Public Class frmTCSDetails
    Inherits BaseDialog
    Implements ITCSDetails

#Region "Constructors"

    'Constructor
    Public Sub New()
        ' The base dialog is constructed before InitializeComponent creates the designer controls,
        ' including grd, to which the Handles clauses below attach.
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region "Interface members"
    ''' <summary>
    ''' Overloads redeclares the base Parameters with this version typed as ParamTCSDetails. It is
    ''' an auto-property with no logic of its own.
    ''' </summary>
    Public Overloads Property Parameters() As ParamTCSDetails Implements BELMEVEL.Transaction.ITCSDetails.Parameters
#End Region
#Region "Private Methods"
    Private Function AcceptScreen() As Boolean

    End Function

    Private Sub BeforeLoad()

    End Sub
    Private Function CalculateCess(ByVal Surcharge As Decimal) As Decimal

    End Function

    Private Function CalculateIncomeTax(ByVal GrossAmt As Decimal) As Decimal

    End Function
    Private Function CalculateSurcharge(ByVal TaxAmt As Decimal) As Decimal

    End Function
    Private Function CheckDataBeforeClosing() As Boolean

    End Function
    Private Function GetBillDate(ByVal RefNo As String) As Date
    End Function
    Private Function GetDueDate(ByVal RefNo As String) As String
    End Function
    ''' <summary>
    ''' With no As clause this function is typed Object.
    ''' </summary>
    Private Function GetGrossAmountForParty()
    End Function
    Private Sub GetRateForTCS()
    End Sub
    Private Function GetTaxBillAllocationObject() As TaxBillAllocation

    End Function
    Private Function GetTCSPayableDataTable() As DataTable
    End Function
    Private Function GetVoucherIDList() As String
    End Function
    Private Sub GridLoad()
    End Sub
    Private Function IsRefNoExist(ByVal RefNo As String) As Boolean
    End Function
    Public Sub SetData() Implements ITCSDetails.SetData
    End Sub
    Private Sub SetDebitCredit()
    End Sub
    Private Sub SetDefaultValuesInGrid()

    End Sub
    Private Function ValidateGrid(ByRef iRow As Integer, ByRef iCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
    End Function

#End Region
#Region "GridEvents"
    ''' <summary>
    ''' rowIndex and colIndex are passed ByRef, as is Cancel in grd_ValidateCell, matching the
    ''' signatures of the events that grd raises.
    ''' </summary>
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus
    End Sub
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
    End Sub

#End Region
#Region "Form Events"
    Private Sub frmTCSDetails_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles Me.Accept
    End Sub
    Private Sub frmTCSDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub frmTCSDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    ''' <summary>
    ''' Obsolete makes any call to either Notify overload produce a build warning. The two overloads
    ''' differ only in taking a cell position or a Point.
    ''' </summary>
    <Obsolete()> Private Sub Notify(ByVal title As String, ByVal message As String, ByVal rowIndex As Integer, ByVal colIndex As Integer)

    End Sub
    <Obsolete()> Private Sub Notify(ByVal title As String, ByVal message As String, ByVal pt As Point)

    End Sub
#End Region
End Class
