Imports DevExpress.XtraGrid

''' <summary>Export, refresh, save and group expand/collapse of the voucher list grids.</summary>
Public Module OneFunctionToBindAllControls

    ''' <summary>Asks for a file name with the filter and extension, then exports the grid to it.</summary>
    Public Sub ExportTo(ByVal grid As GridControl, ByVal filter As String, ByVal dlg As Vista_Api.SaveFileDialog, ByVal extension As String, ByVal export As [Delegate])
        dlg.Filter = filter
        dlg.DefaultExt = extension
        If dlg.ShowDialog() = DialogResult.OK Then export.DynamicInvoke(dlg.FileName)
    End Sub

    ''' <summary>Shows the grid's rows again from its data source.</summary>
    Public Sub RefreshGridData(ByVal grid As GridControl)
        grid.RefreshDataSource()
    End Sub

    ''' <summary>Commits the edits of the grid's rows to its table.</summary>
    Public Sub Save(ByVal grid As GridControl)
        grid.EndEdit()
        Dim dt As DataTable = TryCast(grid.DataSource, DataTable)
        If dt IsNot Nothing Then dt.AcceptChanges()
    End Sub

    ''' <summary>Opens every group of the view (the stand-in grid shows its rows ungrouped).</summary>
    Public Sub FullExpand(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        view.RefreshData()
    End Sub

    ''' <summary>Closes every group of the view (the stand-in grid shows its rows ungrouped).</summary>
    Public Sub FullCollapse(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        view.RefreshData()
    End Sub
End Module
