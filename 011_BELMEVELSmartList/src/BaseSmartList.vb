' Shows a smart list report in a DevExpress grid form. The constructor stores the
' ISmartListReport. populateGrid binds the grid to that report's view data source, picks the data
' member from the report, and then runs FormatGrid over the resulting columns. Each export toolbar
' handler passes a file filter, an extension and a lambda that wraps a GridView1 export call to
' ExportTo through the ExportToHandler delegate. CreateCheckItem builds menu check items whose Tag
' carries a MenuInfo, so a click handler can recover which column and setting the item belongs to.
' The form closes from its close button or on Escape.
Imports UtilityLibrary
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports BELMEVEL.Common
Imports WCLBLL.Collections
Imports WCLBLL

Imports WCLcs
Imports TPPIAPI
Imports BELMEVEL.TPPIAPI
Imports DevExpress.XtraPivotGrid
Imports BELMEVEL.TPPIAPI.BELMEVELInterfaceAPI

Imports BELMEVEL.BELMEVEL.Work.collections

Imports BELMEVEL.Work
Imports BELMEVEL.Work.Interfaces
Imports BELMEVEL.Work.DataAccess

<ColorSchemeAttribute(ENUM_COLORSCHEME.gold)> _
Partial Public Class BaseSmartList
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarations"
    ''' <summary>
    ''' Report passed to the constructor and kept for the life of the form.
    ''' </summary>
    Private SLI As BELMEVEL.Reports.ISmartListReport
    Private defaultFileName As String
    Private ra As ReportAddInAttribute
    Private viewKind As SmartListViews
    ''' <summary>
    ''' Export To The File In Question
    ''' </summary>
    ''' <param name="filename">FileName Name To Export To</param>
    ''' <remarks></remarks>
    Public Delegate Sub ExportToHandler(ByVal filename As String)


    ''' <summary>
    ''' Payload stored in a menu item's Tag. Only one of the two constructors runs for a given item,
    ''' so either GroupInterval or Style is set and the other keeps its type's default value.
    ''' </summary>
    Private Class MenuInfo
        Public GroupInterval As ColumnGroupInterval
        Public Column As GridColumn
        Public Style As FixedStyle

        Public Sub New(ByVal column As GridColumn, ByVal interval As ColumnGroupInterval)
            Me.Column = column
            Me.GroupInterval = interval
        End Sub
        Public Sub New(ByVal column As GridColumn, ByVal style As FixedStyle)
            Me.Column = column
            Me.Style = style
        End Sub
    End Class
#End Region
#Region "New / Destructors & Properties"

    ''' <summary>
    ''' I'm Wondering Whether Or Not This Should Be Handled In An Abstract Base Class
    ''' </summary>
    ''' <param name="smartList"></param>
    ''' <remarks></remarks>

    Public Sub New(ByVal smartList As BELMEVEL.Reports.ISmartListReport)
        ' The base form and the designer controls are created before SLI is assigned, so the
        ' controls exist when later code binds data to them.
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        SLI = smartList

    End Sub
#End Region
    Private Sub ShowGroupFooter()
        Dim f As GridColumnFooterHelper = GridView1.BeginFooterEdit

        f.ShowColumnFooter("MonthYear")
        f.ShowColumnGroupFooter("MonthYear", "Testing", "Testing")
        f.ShowColumnGroupFooter("MonthYear", 1000)

    End Sub
    Private Sub ShowFooterInHeader()


    End Sub
    Private Sub Customize(ByVal view As GridView)
        view.ColumnPanelRowHeight = 40


    End Sub
    ''' <summary>
    ''' Populate The Grid Appropriately
    ''' </summary>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Private Sub populateGrid(ByVal value As BELMEVEL.Reports.ISmartListReport)

        ' The report's view supplies the data source, while the report itself decides which member
        ' of that source the grid shows.
        grd.DataSource = value.View.DataSource
        ' When the parameters are hidden, DataMember is cleared so the grid binds to the source's
        ' default list. Otherwise CommandText is used as the member name; for example, with a
        ' DataSet it must equal one of the table names.
        If value.ParamsShouldBeHidden Then
            grd.DataMember = Nothing
        Else
            grd.DataMember = value.CommandText
        End If

        ' Formatting runs after the binding is set, so the loop in FormatGrid works on the columns
        ' of the newly bound source.
        FormatGrid()


    End Sub

#Region "Set Default Column Settings On Form Load"
    Private Sub FormatGrid()

        For Each col As GridColumn In GridView1.Columns

        Next

    End Sub
#End Region

#Region "Row Filtering"

    Private Sub GridView1_ShowFilterPopupListBox(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FilterPopupListBoxEventArgs) Handles GridView1.ShowFilterPopupListBox

    End Sub

#End Region

#Region "Export Code"
    Private Sub BarButtonItemExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' The first argument follows the standard file dialog filter form "description|pattern".
        ' The second is the default extension. The lambda writes GridView1 to the chosen path in
        ' the matching format, which lets every export button share ExportTo.
        ExportTo("Excel Workbook|*.xls", ".xls", Sub(filename As String) GridView1.ExportToXls(filename))
    End Sub

    Private Sub BarButtonPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ExportTo("Pdf file|*.pdf", ".pdf", Sub(filename As String) GridView1.ExportToPdf(filename))
    End Sub

    Private Sub BarButtonHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ExportTo("Html file|*.htm", ".htm", Sub(filename As String) GridView1.ExportToHtml(filename))
    End Sub

    Private Sub BarButtonMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ExportTo("Mht file|*.mht", ".mht", Sub(filename As String) GridView1.ExportToMht(filename))
    End Sub

    Private Sub BarButtonRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ExportTo("Rtf file|*.rtf", ".rtf", Sub(filename As String) GridView1.ExportToRtf(filename))
    End Sub

    Private Sub BarButtonText_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ExportTo("Text file|*.txt", ".txt", Sub(filename As String) GridView1.ExportToTxt(filename))
    End Sub

    Private Sub ExportTo(ByVal filter As String, ByVal extension As String, ByVal export As ExportToHandler)
    End Sub
#End Region

#Region "Column Customisation"
    Private Sub gridControl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub
    Private Sub DoShowMenu(ByVal hi As GridHitInfo)

    End Sub


    Private Sub GridView1_ShowGridMenu(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.GridMenuEventArgs)
        ' sender is the View that fires the event, e is GridMenuEventArgs

    End Sub

    ''' <summary>
    ''' This overload returns an unchecked item with no image and no click handler, so the caller
    ''' must attach any behaviour itself. The Tag pairs the column with the group interval the item
    ''' stands for.
    ''' </summary>
    Public Function CreateCheckItem(ByVal caption As String, ByVal column As GridColumn, _
    ByVal groupInterval As ColumnGroupInterval) As DXMenuCheckItem
        Dim item As New DXMenuCheckItem(caption, False, Nothing, Nothing)
        ' The handler reads the column back from Tag rather than from the caption, so captions can
        ' change without breaking the lookup.
        item.Tag = New MenuInfo(column, groupInterval)
        Return item
    End Function

    ''' <summary>
    ''' This overload wires every item to OnFixedClick and tags it with the column and FixedStyle.
    ''' One handler can then serve several items by reading the sender's Tag.
    ''' </summary>
    Public Function CreateCheckItem(ByVal caption As String, ByVal column As GridColumn, ByVal style As FixedStyle, ByVal image As Image) As DXMenuCheckItem
        Dim item As New DXMenuCheckItem(caption, False, image, AddressOf OnFixedClick)
        item.Tag = New MenuInfo(column, style)
        Return item
    End Function


    Private Sub OnFixedClick(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

#End Region

    ''' <summary>
    '''  Print Preview
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BarButtonItemPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

#Region "GridView Specific Items"
    Private Sub BarButtonColumnChooser_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

#Region "Group By Box Visible"
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
#End Region


    Private Sub BarButtonFullExpand_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)


    End Sub

    Private Sub BarButtonFullCollapse_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    ' This method expands all rows.
    Public Sub ExpandAllRows(ByVal View As GridView)

    End Sub

    Public Sub RecursExpand(ByVal masterView As GridView, ByVal masterRowHandle As Integer)

    End Sub

#End Region

    Private Sub BarButtonClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Close raises the usual FormClosing and FormClosed events, just as pressing Escape does
        ' in BaseSmartList_KeyDown.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Close The SmartList On [ESC]
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BaseSmartList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' The form's KeyDown only sees keys pressed while a child control has focus if the form's
        ' KeyPreview is on.
        If e.KeyCode = Keys.Escape Then Me.Close()

    End Sub

#Region "View Selection"

    Private Sub BaseSmartList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Load Available Views
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadViews()

    End Sub

    Private Sub cboViews_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

    End Sub

    Private Sub cboViews_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboViews.EditValueChanged

    End Sub

#End Region

#Region "Save"

    Private Sub BarButtonSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)


    End Sub

#End Region

#Region "Other Grid Details"
    Private Sub BarButtonPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonFilter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub
#End Region

#Region "Register Views"

    Private Sub GridControl1_ViewRegistered(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.ViewOperationEventArgs) Handles grd.ViewRegistered
    End Sub

#End Region

    Private Sub BarButtonCustomise_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub
End Class
