' Supplies a pivot-grid report of item attribute rows (item, category and value) read from
' vw_ItemAttributes. GetData loads the rows into the instance field dtAttribute and returns that
' table unsorted. LayoutData runs no query of its own: it binds a copy of dtAttribute sorted by
' ItemName. GetData must therefore run on the same instance before LayoutData, and both listed
' views end up showing the same sorted rows.
Imports BELMEVEL.Reports
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports Common
Imports TPPINFO
Imports DBManager
Imports SqlHelper

<ReportAddIn("Attributes", "", "SmartList", "Pivot", "adc85dc4-467e-47ef-96bc-82a7af76e671", "1", "Valnerex")> _
Public Class Attributes
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport

#Region "Get Data"
    ''' <summary>
    ''' GetData fills this cache and LayoutData reads it. It stays Nothing until GetData has read a
    ''' result.
    ''' </summary>
    Dim dtAttribute As DataTable

    Public Function GetData(ByVal view As String) As DataTable Implements Reports.IPivotReport.GetData
        Dim strSQL As String

        strSQL = "SELECT ItemName, categoryname, CategoryValue FROM vw_ItemAttributes"

        Dim providerString As String = Utility.GetConnectionString()


        Try
            Dim dsReport As DataSet
            dsReport = SqlHelper.ExecuteDataset(providerString, CommandType.Text, strSQL)

            ' This unsorted table is what GetData returns at its end, not a sorted copy.
            dtAttribute = dsReport.Tables(0)

            Dim dtView As DataTable
            dtView = GetDataTableForWithoutTrackingNumber(dtAttribute)

        Catch ex As Exception
            ' Any exception is passed on to the caller.
            Throw
        End Try


        Return dtAttribute

    End Function

#End Region

#Region "Layout"
    Public Sub LayoutData(ByVal control As Object, ByVal view As String) Implements BELMEVEL.Reports.IPivotReport.LayoutData
        Dim gridControl As DevExpress.XtraPivotGrid.PivotGridControl
        gridControl = DirectCast(control, DevExpress.XtraPivotGrid.PivotGridControl)

        ' A view other than the two listed leaves the grid's DataSource unchanged.
        Select Case view
            Case "Invoice Date"
                gridControl.DataSource = GetDataTableForWithoutTrackingNumber(dtAttribute)

            Case "Expected Delivery Date"
                gridControl.DataSource = GetDataTableForTrackingNumber(dtAttribute)

        End Select

    End Sub
#End Region

#Region "view list"
    Public Function GetViewsList() As System.Collections.IList Implements BELMEVEL.Reports.IPivotReport.GetViewsList
        Dim list As New ArrayList
        list.Add("Invoice Date")
        list.Add("Expected Delivery Date")
        Return list
    End Function
#End Region

#Region "Prepare DataTable for without true column"

    ''' <summary>
    ''' Builds a DataView over all current rows with an empty filter, sorted by ItemName, and copies
    ''' it with ToTable. The grid therefore gets a new table, and dtAttribute keeps its own row
    ''' order. Example: rows B, A, C come out as A, B, C.
    ''' </summary>
    Private Function GetDataTableForWithoutTrackingNumber(ByVal dt As DataTable) As DataTable


        Dim dview As DataView = New DataView(dt, "", "ItemName", DataViewRowState.CurrentRows)

        Return dview.ToTable()

    End Function

#End Region

#Region "Prepare DataTable for true column"

    ''' <summary>
    ''' Produces the same result as GetDataTableForWithoutTrackingNumber: the same rows in the same
    ''' ItemName order.
    ''' </summary>
    Private Function GetDataTableForTrackingNumber(ByVal dt As DataTable) As DataTable

        Dim dview As DataView = New DataView(dt, "", "ItemName", DataViewRowState.CurrentRows)

        Return dview.ToTable()

    End Function

#End Region

End Class
