' Shows, in a six-column grid, how one stock item moved: rows listed under suppliers, production,
' buyers and consumption, each part headed by a total row with quantity, value and an average
' rate. SetParam stores the options, then UpdateReport (also reached through RefreshReport)
' fetches the data, builds the header, writes each shown part through FillXmlSupplierBuyerTransfer
' and PutQtyRateValue, and ends with PutBorders and the window title. While rows are filled, an
' opening and a closing XML tag are appended for each group to a StringBuilder held by the form.
' Option Strict Off lets grid cells, which hold Object, be compared with numbers and passed as
' Decimal without explicit casts.
Option Strict Off
Option Explicit On

Imports System.IO
Imports BELMEVEL.Reports.Collection.ItemMovementAnalysis
Imports Syncfusion.Windows.Forms.Grid

<System.Serializable()> _
<ColorScheme(ENUM_COLORSCHEME.RED)> _
Partial Public Class frmItemMovementAnalysis
    Inherits BaseReports
    Implements IReportForm, IWindowID


#Region "Enumerators"

    ' Grid column index
    Private Enum ECol As Integer
        ''' <summary>
        ''' COL1 holds the section labels such as "Movement Inward", and column 0 with row 0 is left
        ''' to the grid's own headers.
        ''' </summary>
        COL1 = 1
        Particulars = 2
        Quantity = 3
        BasicRate = 4
        EffectiveRate = 5
        Value = 6
    End Enum

#End Region

#Region "Data Members"

    ''' <summary>
    ''' Set by SetParam and read by UpdateReport and GetDateRange, so SetParam must run before
    ''' either of them.
    ''' </summary>
    Private DisplayOptions As ParamItemMovementAnalysis
    ''' <summary>
    ''' Filled by UpdateReport; GetReportTitle reads StockItemName from it, so the title can only be
    ''' built after a report has been run.
    ''' </summary>
    Private data As BELMEVEL.Reports.Collection.ItemMovementAnalysis.Data
    ''' <summary>
    ''' Reused for each part in UpdateReport and overwritten each time, so after a run these hold
    ''' the totals of the last part shown.
    ''' </summary>
    Private GrandQuantity As Decimal
    Private GrandValue As Decimal
    Private GrandRate As Decimal
    Private Const lStartCol As Integer = 2
    ''' <summary>
    ''' PutBorders draws the top edge on this row; UpdateReport sets it to 1 before calling
    ''' PutBorders.
    ''' </summary>
    Private lStartRow As Integer


#End Region

#Region "Constructors"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

#Region "Functions"

    Private Sub Customize()

        SetXMLTags("BELMEVELDoc", "Report", "frmROItemMovementAnalysis")

    End Sub


    Private Sub PrepareGridHeader()
        ' Setting RowCount back to 1 drops every body row from an earlier run, so each
        ' UpdateReport starts from an empty grid.
        grd.ColCount = 6

        grd.RowCount = 1

        grd(0, ECol.Particulars) = "Particulars"
        grd(0, ECol.BasicRate) = "Rate"
        grd(0, ECol.Value) = "Amount"

        ' These widths are in characters; UpdateReport multiplies each by 8 after this call, and
        ' because this method sets them again on each run, the factor does not compound.
        grd.ColWidths(ECol.COL1) = 15
        grd.ColWidths(ECol.Particulars) = 40
        grd.ColWidths(ECol.Quantity) = 15
        grd.ColWidths(ECol.BasicRate) = 11
        grd.ColWidths(ECol.EffectiveRate) = 11
        grd.ColWidths(ECol.Value) = 12

        grd.RowHeights(-1) = ROW_HEIGHT


    End Sub

    Private Sub PutBorders()

        Dim lCol As Integer, lRow As Integer

        ' Thick outline

        ' left
        With grd.Model
            ' Each range runs from row 0 to grd.RowCount, so PutBorders must be called after the
            ' final RowCount is set, or the lines stop short of the last row.
            .Ranges(grd.GetCellAddress(0, ECol.COL1), grd.GetCellAddress(grd.RowCount, ECol.COL1)).CellProperties.Borders.Right = New GridBorder(True, Color.Black, GridBorderStyle.Solid)

            ' top
            .Ranges(grd.GetCellAddress(lStartRow, ECol.Particulars), grd.GetCellAddress(lStartRow, ECol.Value)).CellProperties.Borders.Top = New GridBorder(True, Color.Black, GridBorderStyle.Solid)

            ' thick right
            .Ranges(grd.GetCellAddress(0, ECol.Value), grd.GetCellAddress(grd.RowCount, ECol.Value)).CellProperties.Borders.Right = New GridBorder(True, Color.Black, GridBorderStyle.Solid)

            ' thick bottom
            .Ranges(grd.GetCellAddress(grd.RowCount, ECol.COL1), grd.GetCellAddress(grd.RowCount, ECol.Value)).CellProperties.Borders.Bottom = New GridBorder(True, Color.Black, GridBorderStyle.Solid)

            ' Thin Outline

            ' Vertical
            .Ranges(grd.GetCellAddress(lStartRow + 1 - 1, ECol.Particulars), grd.GetCellAddress(grd.RowCount - 1, ECol.Value)).CellProperties.Borders.Right = New GridBorder(True, Color.Black, GridBorderStyle.Solid)

            ' horizontal


            For lCol = ECol.Particulars To ECol.Value - 1 Step 1

                ' The loop runs from Particulars to EffectiveRate, one column short of Value, and
                ' puts a line under every row from 1 to RowCount in those columns.
                .Ranges(grd.GetCellAddress(1, lCol), grd.GetCellAddress(grd.RowCount, lCol)).CellProperties.Borders.Bottom = New GridBorder(True, Color.Black, GridBorderStyle.Solid)

            Next lCol

        End With


    End Sub

    Private Sub PutHeader(ByVal sInOut As String, ByRef lRow As Integer, ByRef lCol As Integer)
        grd.Item(lRow, lCol) = sInOut
    End Sub

    ''' <summary>
    ''' Writes one data row and moves the caller's row forward by one through the ByRef lRow, which
    ''' is how FillXmlSupplierBuyerTransfer advances down the grid.
    ''' </summary>
    Private Sub PutQtyRateValue(ByRef lRow As Integer, ByVal cQty As Decimal, ByVal sUnitOfMeasure As String, ByVal cEffRate As Decimal, ByVal cValue As Decimal, ByRef lCol As Integer, ByVal cBasicRate As Decimal, ByVal iDecimalPlaces As Integer)

        With grd.Model

            '<summary>Quantity</summary>
            grd.Item(lRow, ECol.Quantity) = cQty
            ' A format string is "N" followed by a count of decimal places, so a profile value of
            ' 3 gives "N3".
            grd.CurrentCell.Parent.Format = "N" & Develop.DataAccess.UserProfile.mQtyDecimalPlaces

            '<summary>Basic Rate</summary>
            grd.Item(lRow, ECol.BasicRate) = cBasicRate

            ' A rate of zero gets the plain "N" format, while any other rate uses the decimal
            ' places the caller passed.
            If grd.Item(lRow, ECol.BasicRate) <> 0 Then
                grd.CurrentCell.Parent.Format = "N" & iDecimalPlaces
            Else
                grd.CurrentCell.Parent.Format = "N"
            End If

            ' A negative quantity colours the whole row from Quantity to Value red. For example, a
            ' quantity of -5 makes the quantity, rates and amount all show in red.
            If CDec(grd.Item(lRow, ECol.Quantity)) < 0 Then
                .Ranges(grd.CellRange(lRow, ECol.Quantity, lRow, ECol.Value)).CellProperties.ForeColor = Color.Red
            End If


            '<summary>Effective Rate</summary>
            grd.Item(lRow, ECol.EffectiveRate) = cEffRate

            If grd.Item(lRow, ECol.EffectiveRate) <> 0 Then
                grd.CurrentCell.Parent.Format = "N" & Develop.DataAccess.UserProfile.mValDecimalPlaces
            Else
                grd.CurrentCell.Parent.Format = "N"
            End If

            '<summary>Amount</summary>
            grd.Item(lRow, ECol.Value) = cValue

            grd.CurrentCell.Parent.Format = "N" & Develop.DataAccess.UserProfile.mValDecimalPlaces

            ' A negative amount also reddens the full row. Applying the colour twice when both
            ' quantity and amount are negative does no harm.
            If CDec(grd.Item(lRow, ECol.Value)) < 0 Then
                .Ranges(grd.CellRange(lRow, ECol.Quantity, lRow, ECol.Value)).CellProperties.ForeColor = Color.Red
            End If

            lRow = lRow + 1

        End With


    End Sub

    ''' <summary>
    ''' For each group in rows, this writes the key in Particulars and its figures on the next row.
    ''' Because PutQtyRateValue advances rowIndex, the caller's row ends at its start plus
    ''' rows.Count.
    ''' </summary>
    Private Sub FillXmlSupplierBuyerTransfer(ByVal name As String, ByRef rowIndex As Integer, ByVal rows As RowCollection, ByVal sTag As String)
        Dim group As GridGroup

        ' Iterate through Supplier
        For Each group In rows

            ' Place the beginning Tag
            sTagAttributeValue.Append(GetXML(sTag, "", " NAME=" & quote & group.Key & quote, eTagType.OPEN))
            grd(rowIndex, ECol.Particulars) = group.Key

            ' From each group, element 0 is the effective rate, element 1 the basic rate and
            ' element 2 the amount. IIf picks quantity decimal places when ItemGroup is 0, and
            ' rate decimal places otherwise.
            Call PutQtyRateValue(rowIndex, group.Quantity, "", group(0), group(2), ECol.COL1, group(1), IIf(group.ItemGroup = 0, Develop.DataAccess.UserProfile.mQtyDecimalPlaces, Develop.DataAccess.UserProfile.mRateDecimalPlaces))

            ' Place the closing tag
            sTagAttributeValue.Append(GetXML(sTag, "", "", eTagType.CLOSE))

        Next group

    End Sub

#End Region

#Region "Events"
    Private Sub frmItemMovementAnalysis_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Customize names the XML document, section and form tags before anything else runs on the
        ' form.
        Customize()

        ' GetDivisionCount returns 0, so File menu item 5 is always switched off when this report
        ' loads.
        EnableDisableFormMenuItems(eMenuBar.File, 5, GetDivisionCount() > 0)
        EnableDisableFormMenuItems(eMenuBar.File, 8, True) ' Enable print setup option
        EnableDisableFormMenuItems(eMenuBar.ViewMenu, 0, True) ' Enable toolbar option menu
        mObjMenu.RestoreToolbar()
    End Sub
    'Handles resizing of the form
    Private Sub frmItemMovementAnalysis_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        Try
        Catch
            LogError(Me.Name, "Resize", Err.Number, Err.Description)
        End Try

    End Sub
    'Added to trap keydown event
    Private Sub frmItemMovementAnalysis_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        HandleKeyPress(Me.ActiveControl, e)
    End Sub
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

        Try


            ' The 2 is the Particulars column, so Enter drills down as a double click on that
            ' column would.
            HandleGridKeyDown(grd, e, 2)

            Return

        Catch
            LogError(Me.Name, "grd_KeyDown", Err.Number, Err.Description)
        End Try
    End Sub
    'Handles Double Click event on grid
    Private Sub grd_CellDoubleClick(ByVal sender As System.Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick
        Try
            ' Commits any cell edit in progress before the drill-down reads the grid.
            grd.AcceptText()
            ' A negative column index, which is not a grid column, is ignored.
            If e.ColIndex >= 0 Then
                DrillDown(e.RowIndex, e.ColIndex)
            Else
                Return
            End If
        Catch
            LogError(Me.Name, "grd_CellDoubleClick", Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)
    End Sub

#End Region

#Region "Interface"

    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        UpdateReport()
    End Sub

    Function GetWindowID() As String Implements IWindowID.GetWindowID
        ' Matches the form tag given to SetXMLTags in Customize.
        Return "frmROItemMovementAnalysis"
    End Function
#End Region

    Private Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize

        ' Forwards to the CustomizeTabs instance, which calls ShowTabbedCustomize with this form,
        ' the tab and the user tab index.
        Call mCustomizeTabs.ShowCustomize((eTab), iUserTabIndex)

    End Sub

#Region "Set Params"

    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        ' Runs the report with every part and every figure column shown. The options object is
        ' passed as Object, so this call resolves to the other SetParam overload.
        SetParam(New ParamItemMovementAnalysis With {.ShowSupplier = True, .ShowBuyer = True, .ShowTransInward = True, .ShowTransOutward = True, .ShowQty = True, .ShowRate = True, .ShowValue = True})
    End Sub

    Public Overloads Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam

        ' CType throws InvalidCastException for any object that is not a
        ' ParamItemMovementAnalysis. The same object is also kept as the base class's Options.
        DisplayOptions = CType(Options, ParamItemMovementAnalysis)
        MyBase.Options = Options

    End Sub

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
    End Sub

    ''' <summary>
    ''' The item's movement (ItemMovementAnalysisData): inward from each supplier and by production,
    ''' outward to each buyer and by consumption, as the options show them, each part with its total.
    ''' </summary>
    Public Sub UpdateReport() Implements IReportForm.UpdateReport
        ' The options object is built with DisplayOptions inline and its result is cast to the
        ' Data type this form reads.
        data = CType(New ItemMovementAnalysisData With {.Options = DisplayOptions}.GetData(), Collection.ItemMovementAnalysis.Data)
        PrepareGridHeader()
        ' The header gives the widths in characters; the grid takes pixels.
        For c As Integer = ECol.COL1 To ECol.Value
            grd.ColWidths(c) *= 8
        Next
        ' Row 0 is the header, so the first part starts on row 1.
        Dim row As Integer = 1
        ' Each entry holds the column 1 label, the Particulars label, the rows and the option that
        ' shows them. Production follows ShowTransInward and Consumption follows ShowTransOutward.
        ' The "Movement Outward" label sits on the Buyers entry only, so if buyers are skipped,
        ' consumption appears with an empty COL1.
        Dim parts As New List(Of Object()) From {
            New Object() {"Movement Inward", "Suppliers", data.Suppliers, DisplayOptions.ShowSupplier}, New Object() {"", "Production", data.Production, DisplayOptions.ShowTransInward},
            New Object() {"Movement Outward", "Buyers", data.Buyers, DisplayOptions.ShowBuyer}, New Object() {"", "Consumption", data.Consumption, DisplayOptions.ShowTransOutward}}
        For Each part As Object() In parts
            Dim rows As RowCollection = CType(part(2), RowCollection)
            ' A part that is switched off or has no rows adds nothing to the grid, not even its
            ' heading row.
            If Not CBool(part(3)) OrElse rows.Count = 0 Then Continue For
            ' Makes room for the heading row, the part's rows and one spare row. For example, with
            ' row 1 and 3 suppliers, RowCount becomes 5.
            grd.RowCount = row + rows.Count + 1
            grd(row, ECol.COL1) = CStr(part(0))
            grd(row, ECol.Particulars) = CStr(part(1))
            row += 1
            FillXmlSupplierBuyerTransfer(CStr(part(1)), row, rows, CStr(part(1)))
            ' The totals are summed from the part's rows, not read back from the grid.
            GrandQuantity = rows.Cast(Of IRow)().Sum(Function(r) r.Quantity)
            GrandValue = rows.Cast(Of IRow)().Sum(Function(r) r.Value)
            ' The average rate is the value divided by the quantity, rounded to 2 places. For
            ' example, a value of 125.50 over a quantity of 10 gives 12.55; a quantity of zero
            ' gives 0 instead of a division error.
            GrandRate = If(GrandQuantity = 0, 0D, Math.Round(GrandValue / GrandQuantity, 2))
            ' Row now points past the part's last row, so subtracting 1 and the row count reaches
            ' its heading row. With a heading at row 1 and 3 rows, row is 5, and 5 - 1 - 3 = 1.
            grd(row - 1 - rows.Count, ECol.Quantity) = GrandQuantity
            grd(row - 1 - rows.Count, ECol.Value) = GrandValue
            grd(row - 1 - rows.Count, ECol.EffectiveRate) = GrandRate
        Next
        ' Trims the spare row, leaving the last written row as the grid's last; if no part was
        ' shown, RowCount becomes 0.
        grd.RowCount = row - 1
        lStartRow = 1
        PutBorders()
        Text = GetReportTitle()
    End Sub

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return "Item Movement Analysis: " & data.StockItemName
    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return DisplayOptions.GetDateRange()
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder

    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd}
    End Function

#End Region

    Protected Overloads Overrides Function GetXML() As String

    End Function

#Region "XML export and menus"
    ''' <summary>The report's XML export as it is written (GetXML with a tag type appends here).</summary>
    Private sTagAttributeValue As New System.Text.StringBuilder
    Private Const quote As String = """"
    Private mXmlDocTag, mXmlSectionTag, mXmlFormTag As String
    ''' <summary>
    ''' Menu changes made by this form all go through this one instance, and the Load event restores
    ''' its toolbar.
    ''' </summary>
    Private ReadOnly mObjMenu As New FormMenu
    Private ReadOnly mCustomizeTabs As New CustomizeTabs(Sub(t, i) ShowTabbedCustomize(Me, t, i))

    ''' <summary>Names the document, section and form tags the XML export is wrapped in.</summary>
    Private Sub SetXMLTags(ByVal docTag As String, ByVal sectionTag As String, ByVal formTag As String)
        mXmlDocTag = docTag
        mXmlSectionTag = sectionTag
        mXmlFormTag = formTag
    End Sub

    ''' <summary>One tag of the XML export: the opening tag with its attributes, the closing tag, or
    ''' the whole element with value.</summary>
    Private Overloads Function GetXML(ByVal sTag As String, ByVal sValue As String, ByVal sAttributes As String, ByVal tagType As eTagType) As String
        ' Only the full-element form escapes its value, through SecurityElement.Escape. The
        ' opening and closing forms insert the tag and the attributes as given; for example,
        ' "Buyers" with an OPEN tag and the attributes NAME="X" gives the Buyers opening tag with
        ' that attribute.
        Select Case tagType
            Case eTagType.OPEN : Return "<" & sTag & sAttributes & ">"
            Case eTagType.CLOSE : Return "</" & sTag & ">"
            Case Else : Return "<" & sTag & sAttributes & ">" & System.Security.SecurityElement.Escape(sValue) & "</" & sTag & ">"
        End Select
    End Function

    ''' <summary>Switches item index of a main menu on or off while this report is open.</summary>
    Private Sub EnableDisableFormMenuItems(ByVal menu As eMenuBar, ByVal index As Integer, ByVal enabled As Boolean)
        mObjMenu.SetEnabled(menu, index, enabled)
    End Sub

    ''' <summary>The number of divisions of the company. Guess: the program keeps no division list,
    ''' so there are none.</summary>
    Private Function GetDivisionCount() As Integer
        ' Because this is zero, the Load event always switches File menu item 5 off.
        Return 0
    End Function

    ''' <summary>Escape on the form closes the report.</summary>
    Private Sub HandleKeyPress(ByVal ctrl As Control, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>Enter on a body row of the grid drills down into it (as a double click on column
    ''' drillCol would).</summary>
    Private Sub HandleGridKeyDown(ByVal grid As GridExtensions.MyGridControl, ByVal e As KeyEventArgs, ByVal drillCol As Integer)
        ' RowIndex 0 is the header row, so Enter there does nothing. Setting Handled keeps the
        ' grid from also acting on the Enter key.
        If e.KeyCode = Keys.Enter AndAlso grid.CurrentCell.RowIndex > 0 Then
            DrillDown(grid.CurrentCell.RowIndex, drillCol)
            e.Handled = True
        End If
    End Sub
#End Region

End Class
