' Edits one kind of master record at a time in a single grid, with the kind chosen from a combo
' box. On load, each IEditMasters editor is stored in the editors dictionary under its
' UniqueIdentifier and listed in the combo. Picking an entry makes that editor current in eMstr
' and retitles the form. It then binds the grid to the editor's GetData table before the editor
' lays out the view. Saving first commits any pending grid edit and then hands control to the
' current editor.
Imports DevExpress.XtraGrid.Views.Base
Imports BELMEVEL.Utility
Imports DevExpress.XtraGrid.Views.Grid

<ColorScheme(ENUM_COLORSCHEME.Masters)> _
Public Class frmEditMasters
    Implements ITrackFeatures, IWindowID

    ''' <summary>
    ''' Editor for the master picked in the combo; it stays Nothing until the first selection, which
    ''' is why barSave returns early on Nothing.
    ''' </summary>
    Private eMstr As IEditMasters

    ''' <summary>
    ''' The master that can be edited in this form
    ''' </summary>
    Private Enum eMasters
        StockItem

    End Enum

    ''' <summary>
    ''' Maps each editor's UniqueIdentifier, which is also the combo text, to the editor. A repeated
    ''' identifier would overwrite the earlier editor here, while the combo would still list the
    ''' name twice.
    ''' </summary>
    Private ReadOnly editors As New Dictionary(Of String, IEditMasters)

    Private Sub frmEditMasters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each m As IEditMasters In New IEditMasters() {New EditLedger, New EditGroups, New EditBrand, New EditManufacturer, New EditGodowns, New EditCostCategory, New EditCostCentre, New EditCurrency, New EditItemAttribute}
            editors(m.UniqueIdentifier()) = m
            cmbMasters.Items.Add(m.UniqueIdentifier())
        Next
        AddHandler cmbMasters.SelectedIndexChanged, AddressOf cmbMasters_SelectedIndexChanged
        ' The grid fills what the title panel and the tool bar leave.
        grd.BringToFront()
    End Sub

    Private Sub barSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barSave.ItemClick
        If eMstr Is Nothing Then Return
        ' Commits the cell being edited and then the current bound row, so the editor's Save sees
        ' the last value the user typed.
        grd.EndEdit()
        grd.BindingContext(grd.DataSource).EndCurrentEdit()
        eMstr.Save()
    End Sub

    Private Sub barDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barDelete.ItemClick


    End Sub

    Private Sub barClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barClose.ItemClick
        Close()
    End Sub

    Private Sub cmbMasters_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The combo holds only the dictionary's keys, so this lookup finds the editor; any text
        ' not among them would throw KeyNotFoundException.
        eMstr = editors(cmbMasters.Text)
        lblTitle.Text = "Edit Masters: " & cmbMasters.Text
        UpdateDataSource()
    End Sub

    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell

    End Sub

    Private Sub GridView1_CustomRowCellEditForEditing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs)

    End Sub


    ''' <summary>
    ''' Interface features on master changed
    ''' </summary>
    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
    End Sub

    Private Sub FormatGridColumns()
    End Sub

    Private Sub UpdateDataSource()
        ' The grid is bound before LayoutData runs, so the editor configures columns built from
        ' its own table rather than the previous master's.
        grd.DataSource = eMstr.GetData()
        GridView1.OptionsBehavior.Editable = True
        eMstr.LayoutData(GridView1)
    End Sub
#Region "Interface Implementation"
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
    End Function

#End Region

End Class
