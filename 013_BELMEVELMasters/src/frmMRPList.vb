' Lists every item in a read-only grid, beside its MRP record when it has one. Load reads the
' culture setting, builds the three-column table and registers the common tasks. InitData then
' calls FillcmbUnderView, which joins the item list to the MRP list and binds the result. Clicks
' on the common tasks and on the grid's context menu both reach frmMRPList_CommonTasksItemClicked.
' That handler opens frmItemMasterNew for New and Edit, and for Delete it deletes by MRP Id before
' reloading. Save and SaveAs always return False, and both print tasks call Export.
Imports BELMEVEL.BizLogic
Imports BELMEVEL.BizLogic.Impact
Imports System.ComponentModel
Public Class frmMRPList
    Inherits MasterBaseNew
    Implements IDataEntry, IWindowID

#Region "Windows Form Designer generated code "
    Private Enum ExportFormat
        Excel = 1
        PDF = 2
        Html = 3
        Text = 4
    End Enum
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region
    ''' <summary>
    ''' Rebuilt from scratch by CreateMRPDataTable on every fill. Its columns are ItemName, MRP Id
    ''' and MRP, and the code reaches them by index 0, 1 and 2.
    ''' </summary>
    Private dtMRP As DataTable
    Private ciCurrency As Globalization.CultureInfo
    Private objMRPItem As BizLogic.MRPItem
    Private objItem As BizLogic.Item
    ''' <summary>
    ''' Supplies GetPriceDecimalFormatter for the MRP column. The click handler declares its own
    ''' objGen, which hides this one inside that method.
    ''' </summary>
    Private objGen As New clsGeneral
    Private Sub CreateMRPDataTable()
        dtMRP = New DataTable
        With dtMRP
            .Columns.Add("ItemName", GetType(String))
            .Columns.Add("MRP Id", GetType(String))
            .Columns.Add("MRP", GetType(Decimal))
        End With

    End Sub

    Private Sub frmMRPList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' CultureInfo throws for an unknown name. The Catch then shows ERR_LOAD, and
            ' everything after this line is skipped, including task registration and the first
            ' fill.
            ciCurrency = New System.Globalization.CultureInfo(GetConfigValue("CultureInfo"))
            CreateMRPDataTable()
            ShowCommonTasksTray = True
            AddHandler Me.CommonTasksItemClicked, AddressOf frmMRPList_CommonTasksItemClicked
            AddHandler Me.InsertCommonTasks, AddressOf frmMRPList_InsertCommonTasks
            AddToCommonTasks("&New", "New", "&New")
            AddToCommonTasks("&Edit", "Edit", "&Edit")
            AddToCommonTasks("&Delete", "Delete", "&Delete")
            AddToCommonTasks("&Print Preview", "PrintPreview", "&Print Preview")
            AddToCommonTasks("&Print", "Print", "&Print")
            AddToCommonTasks("&Save", "Save", "&Save")
            AddToCommonTasks("&Refresh", "Refresh", "&Refresh")
            AddToCommonTasks("&Cancel", "Cancel", "&Cancel")
            InitData()
        Catch
            MsgBox(ErrorHandler.CleanString(ERR_LOAD))
        End Try
    End Sub
    ''' <summary>
    ''' Handles a task tag from either the common tasks tray or the context menu. Edit and Delete
    ''' act only on the first selected row and need its MRP Id in column 1. An item with no MRP
    ''' record has DBNull there and gets UI_REQUIRED_MRP instead.
    ''' </summary>
    Private Sub frmMRPList_CommonTasksItemClicked(ByVal tag As String)
        Dim objGen As clsGeneral
        objGen = New clsGeneral()
        Select Case tag
            Case "New"
                frmItemMasterNew.MdiParent = TPPMDI
                objGen.ActivateDeactivateCommonTasks("New")
                frmItemMasterNew.Show()
            Case "Edit"
                If Not grdView.GetSelectedRows Is Nothing Then
                    If grdView.GetSelectedRows.Length > 0 AndAlso grd.DataSource IsNot Nothing Then
                        Dim rowHandle As Integer
                        Dim drMRP As DataRow
                        rowHandle = grdView.GetSelectedRows()(0)
                        drMRP = grdView.GetDataRow(rowHandle)
                        If drMRP(1) IsNot DBNull.Value Then
                            frmItemMasterNew.MdiParent = TPPMDI
                            ' frmItemMasterNew is loaded with the hidden MRP Id, as a string,
                            ' before it is shown.
                            frmItemMasterNew.LoadData(CStr(drMRP(1)))
                            objGen.ActivateDeactivateCommonTasks(tag)
                            frmItemMasterNew.Show()
                        Else
                            MsgBox(ErrorHandler.CleanString(UI_REQUIRED_MRP), MsgBoxStyle.Information, gblMessageHeading)
                        End If
                    Else
                        MsgBox(ErrorHandler.CleanString(UI_REQUIRED_MRP), MsgBoxStyle.Information, gblMessageHeading)
                    End If
                Else
                    MsgBox(ErrorHandler.CleanString(UI_REQUIRED_MRP), MsgBoxStyle.Information, gblMessageHeading)
                End If

            Case "Delete"
                If Not grdView.GetSelectedRows Is Nothing Then
                    If grdView.GetSelectedRows.Length > 0 AndAlso grd.DataSource IsNot Nothing Then
                        Dim rowHandle As Integer
                        Dim drMRP As DataRow
                        rowHandle = grdView.GetSelectedRows()(0)
                        drMRP = grdView.GetDataRow(rowHandle)
                        If drMRP(1) IsNot DBNull.Value Then
                            If objMRPItem Is Nothing Then
                                objMRPItem = New BizLogic.MRPItem
                            End If
                            If MessageBox.Show("Do you Really want to Delete the Data for " & drMRP(0).ToString, _
                            Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                ' CInt turns the stored MRP Id back to a number. After the delete,
                                ' InitData rebuilds the whole list, so the item still appears but
                                ' with blank MRP columns.
                                objMRPItem.DeleteById(CInt(drMRP(1)))
                                InitData()
                            End If
                        Else
                            MsgBox(ErrorHandler.CleanString(UI_REQUIRED_MRP), MsgBoxStyle.Information, gblMessageHeading)
                        End If
                    Else
                        MsgBox(ErrorHandler.CleanString(UI_REQUIRED_MRP), MsgBoxStyle.Information, gblMessageHeading)
                    End If
                Else
                    MsgBox(ErrorHandler.CleanString(UI_REQUIRED_MRP), MsgBoxStyle.Information, gblMessageHeading)
                End If
                ' This clears only the local objGen declared at the top of this method.
                objGen = Nothing
            Case "Refresh"
                ' Refresh rebuilds the grid directly, without InitData's object check, since
                ' FillcmbUnderView creates its own objects when they are missing.
                FillcmbUnderView()
            Case "PrintPreview"
                Me.PrintPreview()
            Case "Print"
                Me.PrintDirect()
            Case "Cancel"
                Me.Close()
            Case "Save"
                'Do Nothing as This List is NOT Savable
        End Select

    End Sub
    Private Sub frmMRPList_InsertCommonTasks(ByVal sender As Object)
        AddFeaturesToContextMenu()
    End Sub
    ''' <summary>The grid's context menu offers the list's tasks, as the common tasks do.</summary>
    Private Sub AddFeaturesToContextMenu()
        ' This runs each time common tasks are inserted, so the menu is cleared first to avoid
        ' doubling its items. Save is not offered here, unlike in the common tasks.
        mnuPopUp.MenuItems.Clear()
        For Each task As String() In New String()() {New String() {"&New", "New"}, New String() {"&Edit", "Edit"}, New String() {"&Delete", "Delete"}, _
                New String() {"&Print Preview", "PrintPreview"}, New String() {"&Print", "Print"}, New String() {"&Refresh", "Refresh"}, New String() {"&Cancel", "Cancel"}}
            ' Declared inside the loop so each menu item's handler keeps its own tag rather than
            ' the last one.
            Dim tag As String = task(1)
            mnuPopUp.MenuItems.Add(task(0), Sub(s, e) frmMRPList_CommonTasksItemClicked(tag))
        Next
    End Sub

    ''' <summary>
    ''' FillcmbUnderView catches its own errors, so errors from the fill are reported there, not
    ''' here.
    ''' </summary>
    Private Sub InitData()
        Cursor = Cursors.WaitCursor
        Try
            If objMRPItem Is Nothing Then
                objMRPItem = New BizLogic.MRPItem
            End If
            Call FillcmbUnderView()
            Cursor = Cursors.Default
        Catch
            Cursor = Cursors.Default
            MsgBox(ErrorHandler.CleanString(ERR_LOAD))
        End Try

    End Sub
    Private Sub FillcmbUnderView()
        Dim dr As DataRow
        Dim drNew As DataRow
        Dim dsItemList As DataSet
        Dim dsMRPCard As DataSet
        Dim dvSk As DataView
        Cursor = Cursors.WaitCursor
        Try
            ' Unbinding and clearing the columns first lets the grid generate columns anew from
            ' the fresh dtMRP. The index-based column settings below then match its three columns.
            grd.DataSource = Nothing
            grdView.Columns.Clear()
            CreateMRPDataTable()
            If objMRPItem Is Nothing Then
                objMRPItem = New BizLogic.MRPItem
            End If
            If objItem Is Nothing Then
                objItem = New BizLogic.Item
            End If
            dsItemList = objItem.List
            dsMRPCard = objMRPItem.List()
            dvSk = dsItemList.Tables(0).DefaultView
            dvSk.Sort = "ItemName"
            For Each drv As DataRowView In dvSk
                drNew = dtMRP.NewRow
                drNew.Item(0) = drv.Item("ItemName")
                ' Rows.Find looks up by the MRP table's primary key, so that table must have one
                ' whose value matches ItemId. Without a primary key, Find throws and the Catch
                ' shows ERR_LOAD. An item with no match still gets a row, with MRP Id and MRP left
                ' DBNull.
                dr = dsMRPCard.Tables(0).Rows.Find(drv.Item("ItemId"))
                If dr IsNot Nothing Then
                    drNew.Item(1) = dr.Item("MRPId")
                    drNew.Item(2) = dr.Item("MRP")
                End If
                dtMRP.Rows.Add(drNew)
            Next
            grd.DataSource = dtMRP
            grdView.OptionsCustomization.AllowFilter = False
            grdView.OptionsBehavior.Editable = False
            grdView.Columns(0).Width = grdView.Columns(0).Width + 100
            grdView.Columns(1).Visible = False
            With grdView.Columns(2)
                .FieldName = "MRP"
                .Width = 150
                .Caption = "MRP"
                .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
                .DisplayFormat.Format = objGen.GetPriceDecimalFormatter
                .SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                ' With PriceDecimalDigits of 2 the format string is N2, so an MRP of 1234.5 shows
                ' with two decimals and group separators. A non-numeric setting makes CInt throw,
                ' and the fill stops with ERR_LOAD.
                .DisplayFormat.FormatString = "N" & CInt(GetConfigValue("PriceDecimalDigits")) 'PriceDecimalDigits
                ' The grid orders rows by MRP, ascending. The ItemName sort on dvSk only decides
                ' the order in which rows are added to dtMRP.
                .SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            End With

            Cursor = Cursors.Default
        Catch
            Cursor = Cursors.Default
            MsgBox(ErrorHandler.CleanString(ERR_LOAD))
        End Try

    End Sub

    Private Sub ApplyFilter()
        Cursor = Cursors.WaitCursor
        Try
            Cursor = Cursors.Default
        Catch exc As ApplicationException
            Cursor = Cursors.Default
            'NOP
        Catch
            Cursor = Cursors.Default
        End Try
    End Sub



    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Skipped while mLoadingData is set; otherwise the whole list is reloaded.
        ' FillcmbUnderView reports its own errors, so this Catch only restores the cursor.
        If mLoadingData Then Exit Sub
        Cursor = Cursors.WaitCursor
        Try
            Call FillcmbUnderView()
            Cursor = Cursors.Default
        Catch
            Cursor = Cursors.Default
        End Try
    End Sub

#Region "IDataEntry Implementation"
    Public Sub CancelEntry() Implements IDataEntry.CancelEntry
        'NOP
    End Sub

    ''' <summary>
    ''' For this list, New means reloading the grid; nothing is cleared or created.
    ''' </summary>
    Public Sub CreateNew() Implements IDataEntry.CreateNew
        FillcmbUnderView()


    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect
        Me.Export()
    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview
        Me.Export()
    End Sub

    Public Function Save() As Boolean Implements IDataEntry.Save
        Return False
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        Return False
    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData

    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged

    End Sub
#End Region

#Region " IWindowID "

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Me.Name
    End Function

#End Region

    Private Function Export() As Boolean

    End Function


    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyCode As System.Windows.Forms.Keys) As Boolean
        ' Command keys are passed on to the base form's key processing.
        Return MyBase.ProcessCmdKey(msg, keyCode)
    End Function
End Class
