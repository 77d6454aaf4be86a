' Lookup list form that shows the rows of a provider chosen in the constructor from eFormTitle.
' Load runs the provider's DataQuery through cDBMisc into a DataView bound to the Syncfusion
' grouping grid, and typing in txtSearch narrows that view through RowFilter on the column named
' in cboBy. A click on the grid stores the grid's Row in iRow, and SelectedItem hands back
' whatever the provider returns. AcceptScreen runs only when the form closes with DialogResult.OK.
Imports System.Windows.Forms
Imports Syncfusion.Grouping
Imports Syncfusion.Windows.Forms.Grid

Namespace UI
Public Class frmAddressList
    Inherits System.Windows.Forms.Form

    Public IsSales As Boolean
    Public LedgerID As Integer
    Public iRow As Integer
    Private dv As DataView
    Private dt As DataTable
    ''' <summary>
    ''' Declared as Object, so DataQuery and SelectedItem are late-bound calls resolved at run time.
    ''' </summary>
    Private provider As Object
    Private FormTitle As eFormTitle

    Public Sub New(ByVal e As eFormTitle)
        InitializeComponent()
        Select Case e
            Case eFormTitle.Address
                provider = New LedgerAddress
            Case eFormTitle.FiscalPeriod
                provider = New FiscalPeriod
                Me.cboBy.Visible = False
                ' The search box takes over cboBy's width less 10 pixels, so widths of 100 and 200
                ' give 290.
                Me.txtSearch.Width = Me.cboBy.Width + Me.txtSearch.Width - 10
        End Select
        FormTitle = e

    End Sub

    Enum DialogColorScheme
        Blue
        Yellow
    End Enum


    Private Sub IntializeGrid()

        grd.Grouping.AllowGroupExpandCollapse = True
        grd.Grouping.AllowNestedGrouping = True
        grd.Grouping.AllowNilGrouping = False
        grd.Grouping.GroupExpandState = GroupExpandState.Contract
        grd.Grouping.ShowCheckBoxes = False
        grd.Grouping.ShowDropAreaMode = HelpDisplayMode.Never
        grd.Grouping.ShowGroupBoxCaptions = False
        grd.Grouping.ShowGroupCounts = False
        grd.Grouping.ShowGroupDropArea = False
        grd.Grouping.ShowUngroupButton = False

        grd.Style.ExcelLikeCurrentCell = False
        grd.Style.ExcelLikeSelectionFrame = False
        grd.Style.HelpDisplayMode = HelpDisplayMode.Never
        grd.Text = "Accounting Period"
        grd.Grouping.ShowUnassignedCaption = False
        grd.Styles.Col.CellHorizontalScrollable = True
        grd.Reset(False)

    End Sub

    Private Sub BeforeLoad()
 
    End Sub

    Public Sub SetData()
        Me.ButtonOK.Visible = False
        Me.ButtonCancel.Focus()


        ' The view is bound before IntializeGrid sets the grouping and style options and resets
        ' the grid.
        grd.DataSource = Me.dv
        BeforeLoad()
        IntializeGrid()

    End Sub

    Private Function AcceptScreen() As Boolean

        If Me.dv.Table.Rows.Count > 0 Then
        End If

        Me.Dispose()

    End Function

    Private Sub frmAddressList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' AcceptScreen ends without a Return, so it yields False and the close is not
            ' cancelled.
            e.Cancel = AcceptScreen()
        End If
    End Sub

    Private Sub frmAddressList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    End Sub

    Private Sub frmAddressList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' dv is created only here, so until Load runs the Nothing check in txtSearch_TextChanged
        ' skips filtering.
        Me.dv = New DataView(cDBMisc.GetDataTableSQL(Me.provider.DataQuery))
        SetData()
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ' cboBy's text is the column name and the search text is matched anywhere, with
        ' quotes doubled. For example, LedgerName and O'N give LedgerName Like '%O''N%'.
        If Me.dv Is Nothing Then Exit Sub
        Me.dv.RowFilter = Me.cboBy.Text & " Like '%" & Replace(Me.txtSearch.Text, "'", "''") & "%'"
    End Sub

    Public Function SelectedItem() As Object
        Return Me.provider.SelectedItem
    End Function

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Select Case keyData

            ' keyData carries modifier bits, so Shift+Up does not equal Keys.Up and falls to Case
            ' Else; only the bare arrows reach the base handler.
            Case Keys.Up, Keys.Down, Keys.Left, Keys.Right


            Case Else
                ' The filter is applied in txtSearch_TextChanged once the textbox holds the new
                ' text. Returning False lets the key through.
                Exit Function

        End Select

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub

    Private Sub frmAddressList_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        UI.MyControlPaint.PaintFormBackground(Me, e)
    End Sub

    Private Sub grd_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd.MouseClick
        ' iRow is public, so the clicked row can still be read from the form object after it
        ' closes.
        Me.iRow = Me.grd.Row
    End Sub
End Class
End Namespace
