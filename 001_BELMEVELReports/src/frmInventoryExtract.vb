' Builds the inventory extract. InventoryExtractData is run with the window's options, and each
' returned row's inward and outward quantity, rate and value are written into grd, with the inward
' and outward value totals in grdGT. DisplayOptions must be set through SetParam before
' UpdateReport runs. The parameterless SetParam supplies defaults running from 1 January of the
' current year to today.
Imports BELMEVEL.Reports.Collection.StockSummary

''' <summary>
''' The inventory extract window (window WID.Reports.InventoryBooks.InventoryExtract, options
''' dialog DlgCRInventoryExtract), on the voucher extract's pattern: the stock items the vouchers of
''' a type (all types by default) moved over the period, with what came in and went out of each
''' (quantity, rate, value; InventoryExtractData) and the totals below.
''' </summary>
Public Class frmInventoryExtract
    Inherits BaseReports
    Implements BELMEVEL.IWindowID

    Public DisplayOptions As ParamInventoryExtract
    Public WithEvents grd As New GridExtensions.MyGridControl With {.Dock = DockStyle.Fill}
    Friend WithEvents grdGT As New GridExtensions.MyGridControl With {.Dock = DockStyle.Bottom, .Height = 40}

    Public Sub New()
        Controls.Add(grd)
        Controls.Add(grdGT)
        ClientSize = New Size(760, 480)
        Text = "Inventory Extract"
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return WID.Reports.InventoryBooks.InventoryExtract
    End Function

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        SetParam(New ParamInventoryExtract With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        MyBase.SetParam(Options)
        DisplayOptions = CType(Options, ParamInventoryExtract)
    End Sub

    Public Overrides Sub UpdateReport()
        ' GetData's result is cast to Data, and CType throws an InvalidCastException if it returns
        ' any other type.
        Dim data As Data = CType(New InventoryExtractData With {.DisplayOptions = DisplayOptions}.GetData(), Data)
        ' The rows are copied into a list so the loops below can index them by position and count
        ' them.
        Dim rows As List(Of Row) = data.Rows.Cast(Of Row)().ToList()
        Dim captions As String() = {"Particulars", "Inward Quantity", "Inward Rate", "Inward Value", "Outward Quantity", "Outward Rate", "Outward Value"}
        grd.ColCount = captions.Length
        ' Setting RowCount directly resizes the grid to exactly one grid row per item, starting at
        ' row 1 below the caption row 0.
        grd.RowCount = rows.Count
        For c As Integer = 0 To captions.Length - 1
            grd.Alpha(0, c + 1) = captions(c)
        Next
        grd.ColWidth(1) = 200
        For i As Integer = 0 To rows.Count - 1
            grd.Alpha(i + 1, 1) = rows(i).Name
            Dim col As Integer = 2
            ' Inward fills columns 2 to 4 and outward fills 5 to 7, matching the caption order;
            ' col advances by 3 after each side.
            For Each c As Column In {rows(i).Inward, rows(i).Outward}
                grd.Float(i + 1, col) = c.Quantity
                grd.Float(i + 1, col + 1) = c.Rate
                grd.Float(i + 1, col + 2) = c.Value
                col += 3
            Next
        Next
        grdGT.ColCount = captions.Length
        grdGT.RowCount = 1
        grdGT.Alpha(0, 1) = "Grand Total"
        ' Only the value columns are totalled (4 and 7, under Inward Value and Outward Value), so
        ' the quantity and rate cells of the total row stay blank.
        grdGT.Float(0, 4) = rows.Sum(Function(r) r.Inward.Value)
        grdGT.Float(0, 7) = rows.Sum(Function(r) r.Outward.Value)
        Text = GetReportTitle()
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Inventory Extract"
    End Function

    Public Overrides Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function
End Class
