' Fills a physical stock worksheet form's batch details and default sort order.
' FillMfgDateExpiryDate takes the batch master ID from an inventory allocation, reads that batch's
' ID, manufacturing date and earliest expiry date from the database, and writes them into a batch
' allocation. getSortedColumns builds a fixed two-level sort, and the SortedColumns property hands
' it out. The ExportToHandler delegate gives ExportTo its file-writing routine.
Imports TPPIAPI
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DRADEREL
Imports BELMEVEL.Reports
Imports DevExpress.XtraGrid.Views.Base


<ColorScheme(ENUM_COLORSCHEME.APP_STOCK_TRANSACTION)> _
Public Class frmPhysicalStockWorksheet
    Inherits DevExpress.XtraEditors.XtraForm
    Private defaultFileName As String
    ''' <summary>
    ''' Signature for the routine passed to ExportTo. It takes only the target file name, so any
    ''' writer with that shape can be supplied alongside the filter and extension.
    ''' </summary>
    Public Delegate Sub ExportToHandler(ByVal filename As String)

    Public Sub New()
    End Sub

    Private Sub Customize()
    End Sub

    Private Sub CustomizeView(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
    End Sub

    Private ReadOnly Property EditableColumns() As List(Of String)
        Get
            Return Nothing
        End Get
    End Property

    Private Sub ExportTo(ByVal filter As String, ByVal extension As String, ByVal export As ExportToHandler)
    End Sub

    ''' <summary>
    ''' Reads IA without changing it and writes the query results into ba. If the batch master ID
    ''' matches no row, ba is left as it was. No exception is raised in that case.
    ''' </summary>
    Private Sub FillMfgDateExpiryDate(ByVal IA As DRADEREL.InventoryAllocation, ByVal ba As DRADEREL.BatchAllocation)
        Dim batchMasterID As String = IA.BatchMasterID

        Dim ds As New DataSet
        Dim da As SqlDataAdapter
        Dim currentRowIndex As Integer = 0


        Try
            ' The correlated subquery takes the smallest ExpiryDate among all value_Batches rows
            ' with the same BatchID. For example, two value rows for one batch, one expiring in
            ' March and one in January, give January. If no value_Batches row matches, the
            ' subquery yields NULL.
            da = Login.GetSqlDataAdapter("Select B.BatchID, B.MfgDate, (Select Min(ExpiryDate) From value_Batches V Where V.BatchID = B.BatchID) ExpiryDate From BatchMaster B Where B.BatchMasterID = @BatchMasterID")
            ' The ID is bound as a parameter rather than joined into the SQL text. AddWithValue
            ' takes the parameter's type from the String value.
            da.SelectCommand.Parameters.AddWithValue("@BatchMasterID", batchMasterID)
            da.Fill(ds, "ExpiryDate")

            ' A zero row count means the batch master ID was not found. The method then falls
            ' through without touching ba.
            If ds.Tables("ExpiryDate").Rows.Count > 0 Then
                currentRowIndex = 0
                ' Only the first returned row is used, so any further rows with the same
                ' BatchMasterID are ignored. BatchID and MfgDate are assigned straight from the
                ' row, without a null check.
                ba.BatchID = ds.Tables("ExpiryDate").Rows(currentRowIndex)("BatchID")
                ba.ManufacturingDate = ds.Tables("ExpiryDate").Rows(currentRowIndex)("MfgDate")
                ' This null check covers the NULL that the subquery returns when the batch has no
                ' value_Batches rows. In that case ExpirationDate keeps whatever value ba already
                ' held.
                If Not ds.Tables("ExpiryDate").Rows(currentRowIndex).IsNull("ExpiryDate") Then
                    ba.ExpirationDate = ds.Tables("ExpiryDate").Rows(currentRowIndex)("ExpiryDate")
                End If
            End If
        Catch ex As Exception
            ' Any query or conversion failure goes to the caller. Nothing is handled or logged
            ' here.
            Throw ex
        End Try
    End Sub

    Private Sub FormatGrid()
    End Sub

    Private Function GetData() As DataTable
        Return Nothing
    End Function

    Private Function getEditableColumns() As List(Of String)
        Return Nothing
    End Function

    Private Function GetUnitsConversionTable(ByVal stockItemID As Integer) As DataTable
        Return Nothing
    End Function

    Private Sub RefreshGridData()
    End Sub

    Private Sub Save()
    End Sub

    Private Sub ShowFooterInHeader()
    End Sub

    Private Sub ShowGroupFooter()
    End Sub

    ''' <summary>
    ''' Each read calls getSortedColumns, which builds a fresh list. A caller can therefore add to
    ''' or reorder the result without affecting later reads.
    ''' </summary>
    Private ReadOnly Property SortedColumns() As List(Of SortInfo)
        Get
            Return getSortedColumns()
        End Get
    End Property

    ''' <summary>
    ''' Builds a two-level ascending sort: "Voucher No." first, then "Product" within each voucher.
    ''' For example, rows (V2, Apple), (V1, Pear) and (V1, Apple) come out as (V1, Apple), (V1,
    ''' Pear), (V2, Apple). The order of the Add calls sets the sort priority, so swapping them
    ''' would sort by product first.
    ''' </summary>
    Private Function getSortedColumns() As List(Of SortInfo)
        Dim sortedCols As New List(Of SortInfo)

        ' Sort by voucher number (ascending)
        sortedCols.Add(New SortInfo(Reports.ColumnSortOrder.Ascending, "Voucher No."))

        ' Then by product name
        sortedCols.Add(New SortInfo(Reports.ColumnSortOrder.Ascending, "Product"))

        ' Always two entries, in the order added.
        Return sortedCols
    End Function

#Region " Events "

    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs)
    End Sub

    Private Sub GridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs)
    End Sub

    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub GridControl1_ViewRegistered(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.ViewOperationEventArgs)
    End Sub

    Private Sub GridView1_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs)
    End Sub

    Private Sub GridView1_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
    End Sub

    Private Sub BarButtonItemPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonColumnChooser_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonGroupByBox_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonFullExpand_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonFullCollapse_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonFilter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonItemExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonText_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

#End Region

    Private Sub frmPhysicalStockWorksheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

End Class
