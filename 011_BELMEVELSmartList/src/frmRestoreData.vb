' Hosts the restore window: a combo picks one IRestoreData implementation, whose GetData fills the
' grid and whose grouped columns get count summaries. Each toolbar action calls the chosen
' implementation: restore ticked, restore all, clear selected or clear all. It then reruns the
' load handler to rebuild the list and reopens the restore tab in the menu tree.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars

<ColorScheme(ENUM_COLORSCHEME.Green)> _
Public Class frmRestoreData
    ''' <summary>
    ''' The implementation picked in cmbRestoreType; every toolbar handler calls into it.
    ''' </summary>
    Dim restore As IRestoreData

    Private Sub frmRestoreData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        barExpand_ItemClick(Nothing, Nothing)

        ' Items.Clear resets SelectedIndex to -1, so setting it to 0 always raises
        ' SelectedIndexChanged and reloads the grid. After any action the type shown returns to
        ' Restore Masters.
        cmbRestoreType.Items.Clear()
        cmbRestoreType.Items.Add(New RestoreMasters())
        cmbRestoreType.Items.Add(New RestoreVouchers())

        cmbRestoreType.SelectedIndex = 0
    End Sub


    Private Sub cmbRestoreType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRestoreType.SelectedIndexChanged
        restore = cmbRestoreType.SelectedItem

        ' New data is bound first because Customize looks up the grouped columns by name in the
        ' view.
        SetDataSource()
        Customize()
    End Sub

    Private Sub barRestore_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barRestore.ItemClick
        Dim dt As DataTable

        ' GetChanges returns only rows edited since loading, such as ticked Export boxes, or
        ' Nothing when none were.
        dt = DirectCast(grd.DataSource, DataSet).Tables(0).GetChanges()
        ' Nothing ticked: nothing to restore.
        If dt IsNot Nothing Then restore.Restore(dt)

        frmRestoreData_Load(Nothing, Nothing)

        WCLcs.SML.Lib.Tree.OpenTabIfNotOpened(TPPIAPI.MENUSCodes.RESTORE_DATA, True)
    End Sub

    Private Sub barRestoreAll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barRestoreAll.ItemClick
        Dim dt As DataTable

        GridView1.OptionsBehavior.AutoExpandAllGroups = True
        grd.Refresh()

        ' DefaultView.ToTable passes every row in the view, ticked or not.
        dt = DirectCast(grd.DataSource, DataSet).Tables(0).DefaultView.ToTable()
        restore.Restore(dt)

        frmRestoreData_Load(Nothing, Nothing)

        WCLcs.SML.Lib.Tree.OpenTabIfNotOpened(TPPIAPI.MENUSCodes.RESTORE_DATA, True)
    End Sub

    Private Sub barClear_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barClear.ItemClick
        Dim SelectedCells As IEnumerable(Of Integer)
        Dim dt As DataTable
        Dim IDs As String = ""

        SelectedCells = GridView1.GetSelectedRows
        dt = DirectCast(grd.DataSource, DataSet).Tables(0)
        For Each Index As Integer In SelectedCells
            ' Negative handles are group rows and are skipped. Column 0 of the source row is taken
            ' as the ID, so rows whose first column is 5 and 9 give "5,9," before the trailing
            ' comma is trimmed.
            If Index >= 0 AndAlso Not IsDBNull(dt.Rows(GridView1.GetDataSourceRowIndex(Index))(0)) Then IDs &= dt.Rows(GridView1.GetDataSourceRowIndex(Index))(0) & ","
        Next
        If IDs.EndsWith(",") Then IDs = IDs.Substring(0, IDs.Length - 1)
        restore.Clear(IDs)

        frmRestoreData_Load(Nothing, Nothing)

        WCLcs.SML.Lib.Tree.OpenTabIfNotOpened(TPPIAPI.MENUSCodes.RESTORE_DATA, True)
    End Sub

    Private Sub barClearAll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barClearAll.ItemClick
        restore.ClearAll()

        frmRestoreData_Load(Nothing, Nothing)

        WCLcs.SML.Lib.Tree.OpenTabIfNotOpened(TPPIAPI.MENUSCodes.RESTORE_DATA, True)
    End Sub

    Private Sub barClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barClose.ItemClick
        WCLcs.SML.Lib.Tree.CloseTabIfOpened(TPPIAPI.MENUSCodes.RESTORE_DATA)
        Me.Close()
    End Sub


    Private Sub barExpand_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barExpand.ItemClick
        ' Turns off automatic expansion and collapses every group; the load handler calls this so
        ' each reload starts collapsed.
        GridView1.OptionsBehavior.AutoExpandAllGroups = False
        grd.Refresh()
        GridView1.CollapseAllGroups()
    End Sub

    Private Sub SetDataSource()
        grd.DataSource = restore.GetData
        GridView1.RefreshData()
    End Sub

    Private Sub Customize()
        Dim Gv As GridView

        Gv = grd.MainView

        TPPIAPI.UT.CustomizeGrid(Gv)
        ' Summaries from the previously chosen type are removed first. Each grouped column then
        ' shows a count such as "3 Items".
        Gv.GroupSummary.Clear()
        For Each Field As String In restore.GetGroupedColumns
            Gv.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, Field, Gv.Columns(Field), "{0} Items")
        Next
    End Sub
End Class
