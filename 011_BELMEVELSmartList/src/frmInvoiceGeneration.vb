' Declares members of the partial invoice generation form class. Handlers are wired with Handles
' to the grid's mouse-down and focus events, the refresh button, the form load and context-menu
' clicks. A PopupAutofillMenu event carries mouse arguments to subscribers. GetWindowID gives the
' form a fixed identifier string.
Imports BELMEVEL.TransactionAddIn
Imports BELMEVEL.Enums
Imports Common
Imports TPPINFO
Imports BELMEVEL.Forms
Imports DevExpress.XtraVerticalGrid.Events
Imports DRADEREL
Imports DBManager
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Win
Imports SqlHelper

Partial Public Class frmInvoiceGeneration

#Region " Declaration and load code "

    ''' <summary>
    ''' Runs the base form constructor explicitly before anything else in this constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

#End Region

    ''' <summary>
    ''' Subscribers receive the originating object and the mouse event arguments, which include the
    ''' button and position of the click.
    ''' </summary>
    Public Event PopupAutofillMenu(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

#Region " Control Events "

    ''' <summary>
    ''' Runs through the Handles clause on every mouse-down in GridView1.
    ''' </summary>
    Private Sub Mouse_Down(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView1.MouseDown

    End Sub

    ''' <summary>
    ''' Runs through the Handles clause whenever BarButtonRefresh is clicked.
    ''' </summary>
    Private Sub BarButtonRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonRefresh.ItemClick

    End Sub

#End Region

    Private Sub frmInvoiceGeneration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub FillGridwithData()

    End Sub

    Private Function GetDataTableForPendingOrders() As DataTable

    End Function

    Private Function IsOrderExistsinDataTable(ByVal dtNew As DataTable, ByVal LedgerName As String, ByVal OrderNo As String) As Boolean

    End Function

    Private Function GetInvoiceVoucher(ByVal mVoucherID As Integer, ByVal OrderNo As String, ByVal FieldNm As String, ByVal VoucherTypeName As String) As DRADEREL.InvoiceVoucher

    End Function

    Private Sub LoadMenuContent()

    End Sub

    Private Sub ShowHideMenuItems(ByVal Criteria As String)

    End Sub

    Private Sub ShowMenuItems(ByVal Criteria As String)

    End Sub

    Private Sub SetContextMenu(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub
    ''' <summary>
    ''' Runs through the Handles clause whenever the grd control gains focus.
    ''' </summary>
    Private Sub Got_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.GotFocus

    End Sub

    Private Function GetDataRow() As DataRow

    End Function
    ''' <summary>
    ''' Runs through the Handles clause for each item clicked in ContextMenuStrip1, and the clicked
    ''' item arrives in the event arguments.
    ''' </summary>
    Private Sub ContextMenuStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Returns the same constant string on every call, so the value identifies this form type
    ''' rather than a particular instance.
    ''' </summary>
    Public Function GetWindowID() As String

        Return "FE2ECFC6-9D79-430b-B052-03604FFCC473"

    End Function
End Class
