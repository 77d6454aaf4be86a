' Edits the default ledgers of a stock item: grd holds sales ledgers and grd1 purchase ledgers,
' each row a ledger name with a percentage. A caller stores the item with FillDefaultLedger before
' showing the form. Load then formats both grids through GridLoad, which also styles one entry row
' via Style_AddNewRow, and, when an item was stored, FillDefaultLedgerRows splits the item's
' DefaultLedgerList by its Sales flag into the two grids. After OK, GetDefaultLedger empties that
' list and rebuilds it from the rows of both grids whose name matches a LEDGER record, setting
' Sales by the grid a row came from. OnValidateGrd checks a single cell and CheckPerDataInGrid a
' whole grid, while GetTotal, GetTotalPercentage and GetPartialTotal sum the Percentage column.
Imports System.ComponentModel

Imports ADODB 'Used for adodb.recordset
Imports BELMEVEL.DAL
Imports BELMEVEL.DAL.Utilities
Imports BELMEVEL.Utility


Partial Friend Class frmDefaultLedgers
    Inherits BaseDialog2
    ''' <summary>
    ''' Tells the user why the entry was refused; with a grid, the message shows at its current cell.
    ''' </summary>
    Private Sub ShowErrorMessage(ByVal message As String, Optional ByVal g As GridExtensions.DataEntryGrid = Nothing)
        If g Is Nothing Then
            MsgBox(message, MsgBoxStyle.Exclamation)
        Else
            ' The first Notify argument is left empty and the message is placed at the grid's
            ' current Row and Col, so it appears beside the cell being edited. Callers that pass
            ' no grid, such as CheckPerDataInGrid, get a message box instead.
            g.Notify("", message, g.Row, g.Col)
        End If
    End Sub

#Region "Windows Form Designer generated code "

    Private Shared m_vb6FormDefInstance As frmDefaultLedgers
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As frmDefaultLedgers
        Get
        End Get
        Set(ByVal Value As frmDefaultLedgers)
        End Set
    End Property

#End Region

#Region "Declarations"
    Private sFirstValue As String

    Public groupId As Integer
    Public groupName As String

    Public TempGrd As Integer
    Public TempGrd1 As Integer
    Public IsInDefaultMode As Boolean
    Public ExistingStockItemID As Integer
    Public bIsAddMode As Boolean

    Private Count As Integer

    Private HasLedger As Boolean
    Dim isSalePurchase As Boolean
    Dim LedgerId As Integer
    Private isInvalidData As Boolean
    Private Const TOTAL As Integer = 100
    ''' <summary>
    ''' First entry row. GetTotal and GetTotalPercentage start their loops here.
    ''' </summary>
    Private Const iStartRow As Integer = 4


#End Region

#Region "Enumerations"
    ''' <summary>
    ''' Column numbers used in both grd and grd1.
    ''' </summary>
    Private Enum ECOL
        ''' <summary>
        ''' GridLoad gives columns 1, 2, ID and VatClass zero width, leaving LedgerName, Percentage
        ''' and PercentageSymbol as the visible entry columns.
        ''' </summary>
        ID = 3
        LedgerName = 4
        VatClass = 5
        Percentage = 6
        PercentageSymbol = 7
        Rounding_Method = 8
        Rounding_Limit = 9
    End Enum
#End Region

#Region "Default Ledgers"
    ''' <summary>The item whose default ledgers the grids show: sales ones in grd, purchase ones in grd1.</summary>
    Private stockItem As IStockItem

    Public Sub FillDefaultLedger(ByRef SI As IStockItem)
        ' Only the reference is kept. Load reads it after GridLoad has formatted the grids, so
        ' this must be called before the form is shown.
        stockItem = SI
    End Sub

    ''' <summary>OK: the item's default ledgers become the rows of the two grids (a ledger and its percentage).</summary>
    Public Sub GetDefaultLedger(ByRef SI As IStockItem)
        ' Any result other than OK returns before the ledger list is touched.
        If DialogResult <> DialogResult.OK Then Return
        ' Select() returns an array of the current rows, so deleting inside the loop is fine. All
        ' sales and purchase entries go, because both grids are read back below.
        For Each row As DataRow In CType(SI.DefaultLedgerList, BaseView).DataTable.Select()
            row.Delete()
        Next
        ' Both grids are read in one pass, so sales and purchase rows go into the same list.
        For Each g As GridExtensions.DataEntryGrid In New GridExtensions.DataEntryGrid() {grd, grd1}
            For iRow As Integer = iStartRow To g.RowCount
                ' A row is kept only when its trimmed name has a LEDGER record. Blank rows and
                ' names without one are skipped, including names picked from the AcHead drop-down
                ' that LEDGER lacks. With several matches, the first ID returned is used.
                Dim found As DataTable = New DBMisc().GetDataTableSQL("SELECT ID FROM LEDGER WHERE Name = @p0", Trim(g.GetCellText(iRow, ECOL.LedgerName)))
                If found.Rows.Count = 0 Then Continue For
                Dim entry As IStockItemDefaultLedgerList = SI.CreateDefaultLedgerListRow()
                ' True for rows read from grd and False for grd1; FillDefaultLedgerRows uses the
                ' same flag to route entries back into their grid.
                entry.Sales = g Is grd
                entry.Ledger = CType(New LedgerView().GetByPrimaryKey(CInt(found.Rows(0)(0))), ILedger)
                ' Val gives the leading number of the cell text, and 0 for a blank or non-numeric
                ' cell.
                entry.Percentage = Val(g.GetCellText(iRow, ECOL.Percentage))
            Next
        Next
    End Sub

    ''' <summary>One row per default ledger of the item in its grid, and blank rows for more; every ledger cell drops down the names of Style_AddNewRow's list.</summary>
    Private Sub FillDefaultLedgerRows()
        ' stockItem must be set; Load calls this only after checking it is not Nothing.
        Dim view As BaseView = CType(stockItem.DefaultLedgerList, BaseView)
        For Each g As GridExtensions.DataEntryGrid In New GridExtensions.DataEntryGrid() {grd, grd1}
            ' Sales entries go to grd and the rest to grd1, each in the table's row order.
            Dim entries = view.DataTable.Select().Select(Function(r) CType(view.GetEntity(r), IStockItemDefaultLedgerList)).Where(Function(e) e.Sales = (g Is grd)).ToList()
            ' Replaces the row count GridLoad set up and leaves blank rows for new entries. With 2
            ' sales ledgers, grd gets 4 + 2 + 2 = 8 rows, with rows 4 and 5 filled and the
            ' remaining rows blank.
            g.RowCount = iStartRow + entries.Count + 2
            ' The name list is queried once per grid, so both grids offer the same AcHead names.
            g.FillColumnListFromDataTable(ECOL.LedgerName, New DBMisc().GetDataTableSQL("SELECT DISTINCT NAME FROM AcHead ORDER BY NAME"), "NAME", "NAME")
            For iRow As Integer = 1 To iStartRow - 1
                g.RowHeights(iRow) = 0
            Next
            For i As Integer = 0 To entries.Count - 1
                g.SetCellCurrentValue(iStartRow + i, ECOL.LedgerName, If(entries(i).Ledger Is Nothing, "", entries(i).Ledger.Name))
                g.SetCellCurrentValue(iStartRow + i, ECOL.Percentage, entries(i).Percentage)
            Next
        Next
    End Sub

    Public Sub FillDefaultLedger(ByRef SIA As IItemAttribute)
    End Sub

    Public Sub GetDefaultLedger(ByRef SIA As IItemAttribute)
    End Sub
#End Region

#Region "Form Events"

#End Region

#Region "Grid Events"

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

    End Sub
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

    Private Sub grd1_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
    End Sub
    Private Sub grd1_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub grd1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)

    End Sub
    Private Sub grd1_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)

    End Sub

#End Region

#Region "FormEvents"

    Private Sub frmDefaultLedgers_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The second argument only shapes the ledger column header, giving "Sales Ledger" and
        ' "Purchase Ledger".
        GridLoad(grd, "Sales")
        GridLoad(grd1, "Purchase")
        ' Runs after GridLoad so the column layout exists before rows are filled; without a stored
        ' item the grids keep GridLoad's rows.
        If stockItem IsNot Nothing Then FillDefaultLedgerRows()
    End Sub

    Private Sub frmDefaultLedgers_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub frmDefaultLedgers_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)

    End Sub
#End Region

#Region "Grid Formats"

#Region "GridLoad"
    Private Sub GridLoad(ByRef GrdName As GridExtensions.DataEntryGrid, Optional ByVal ItemName As String = "")
        With GrdName
            ' ColCount is PercentageSymbol (7), so ECOL's Rounding_Method and Rounding_Limit fall
            ' outside these grids.
            .ColCount = ECOL.PercentageSymbol
            .SetColWidth(1, 0)
            .SetColWidth(2, 0)
            .SetColWidth(ECOL.VatClass, 0)

            .SetColHeaderText(ECOL.ID, "ID")
            .SetColWidth(ECOL.ID, 0)
            .SetColVisible(ECOL.ID, False)

            ' An empty ItemName gives the plain "Ledger Name" header; otherwise the header is the
            ' name followed by " Ledger".
            .SetColHeaderText(ECOL.LEDGERNAME, If(ItemName = "", "Ledger Name", ItemName & " Ledger"))
            .SetColWidth(ECOL.LEDGERNAME, 130)
            .SetColCharacter(ECOL.LEDGERNAME, 4)

            .SetColHeaderText(ECOL.PERCENTAGE, "Percentage")
            .SetColWidth(ECOL.PERCENTAGE, 100)
            .SetColCharacter(ECOL.PERCENTAGE, 1)

            .AddRows(3)

            .SetRowHeight(1, 1, 150)
            .Redraw = True
        End With
        ' dRow 3 styles grid row iStartRow + 3 - 1 = 6, the only row GridLoad styles.
        Style_AddNewRow(3, GrdName, ItemName)

    End Sub
#End Region


#Region "Styles"
    ''' <summary>
    ''' Styles one entry row, where dRow counts from 1 at iStartRow: dRow 1 is grid row 4 and dRow 3
    ''' is row 6.
    ''' </summary>
    Private Sub Style_AddNewRow(ByVal dRow As Integer, ByVal GrdClass As GridExtensions.DataEntryGrid, ByVal mType As String)
        With GrdClass


            ' The ledger cell gets a drop-down list built from the AcHead name query.
            .SetCellCapsLock(iStartRow + dRow - 1, ECOL.LEDGERNAME, False, "", GridExtensions.DataEntryGrid.ComboListType.Template, "SELECT DISTINCT NAME FROM AcHead ORDER BY NAME")

            ' The symbol cell's combo offers only "%".
            .SetComboSettings(iStartRow + dRow - 1, ECOL.PercentageSymbol, "%", False)
            .SetCellDataType(iStartRow + dRow - 1, ECOL.PERCENTAGE, GridExtensions.DataEntryGrid.CellDataTypeEnum.dgvDecimal)
            .SetCellIntegralHeight(iStartRow + dRow - 1, ECOL.PercentageSymbol)
            .SetCellIntegralHeight(iStartRow + dRow - 1, ECOL.LEDGERNAME)
            .SetCellIntegralHeight(iStartRow + dRow - 1, ECOL.PERCENTAGE)

            .SetRowHeight(iStartRow + dRow - 1, 13)

            .Redraw = True
        End With
    End Sub
#End Region

#Region "SetDatatables"
    Private Function FillVatTaxClassDatatable(ByVal dRow As Integer, ByVal mType As String) As DataTable
    End Function

    Private Sub setDatatable(ByVal g As GridExtensions.DataEntryGrid, ByVal dt As DataTable, ByVal Rows As Integer, ByVal ID As Integer)
    End Sub
#End Region

#Region "ValidateGrid"
    ''' <summary>
    ''' Checks one edited cell of either grid and returns True when it passes. On a refused value it
    ''' sets CancelAction and leaves through Exit Function, which returns False because no value was
    ''' assigned.
    ''' </summary>
    Private Function OnValidateGrd(ByVal g As GridExtensions.DataEntryGrid, ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String) As Boolean

        With g
            Select Case dCol
                Case ECOL.LEDGERNAME

                    ' The check leaves out sValue's last character, so "Cash" is tested as "Cas"
                    ' and any one-character value counts as empty.
                    If sValue.Substring(0, sValue.Length - 1).Trim = String.Empty Then
                        ShowErrorMessage("Empty Value not allowed for Groups", g)
                        .CancelAction = True
                        Exit Function
                    End If


                Case ECOL.PERCENTAGE

                    If sValue.Substring(0, sValue.Length - 1).Trim = String.Empty Then
                        ShowErrorMessage("Empty Value not allowed for VAT", g)
                        .CancelAction = True
                        Exit Function
                    End If

                    ' The value minus its last character is converted with CDec and used as a
                    ' condition, so only a non-zero number writes "%" into the next column
                    ' (PercentageSymbol). For example, "18%" gives 18 and the sign, while "0%"
                    ' gives 0 and no sign.
                    If CDec(sValue.Remove(sValue.Length - 1)) Then
                        .SetCellCurrentValue(dRow, dCol + 1, "%")
                    End If
            End Select


        End With

        Return True
    End Function


#End Region

#End Region

#Region "Datatables"
    ''' <summary>
    ''' Calculation Total Percentage.
    ''' </summary>
    ''' <returns>Returns Percentage</returns>
    ''' <remarks></remarks>
    Private Function GetTotal(ByVal rowIndex As Integer, ByVal value As Decimal, ByVal g As GridExtensions.DataEntryGrid) As Decimal
        ' Sums the Percentage column from iStartRow to RowCount but takes value in place of row
        ' rowIndex, giving the total as it would be after an edit. Rows 4 to 6 holding 10, 20 and
        ' 5, with row 5 changed to 30, give 10 + 30 + 5 = 45.
        Dim totalPercentage As Decimal = 0

        For index As Integer = iStartRow To g.RowCount
            If rowIndex <> index Then

                ' Each other cell's value passes through RemovePercentageSign before it is added.
                totalPercentage += g.GetCellValue(index, ECOL.Percentage).RemovePercentageSign()

            Else

                totalPercentage += value
            End If
        Next

        Return totalPercentage

    End Function

    Private Function FillDataTableforLedger(ByVal dRow As Integer, ByVal mType As String) As DataTable
    End Function

    <Obsolete()> _
    Private Function FillDataTableforLedgerOLD(ByVal dRow As Integer, ByVal mType As String) As DataTable
    End Function
#End Region

#Region "Validating Grid - Yet to Code"

    Private Function ValidGRD() As Boolean
    End Function

    ''' <summary>
    ''' Checks every row from 1 to GetRowCount, hidden rows included. A row with neither ledger nor
    ''' percentage is skipped. A row with only one of them moves to its Percentage cell, shows a
    ''' message box and returns False. True comes back only when every row has both or neither.
    ''' </summary>
    Private Function CheckPerDataInGrid(ByVal g As GridExtensions.DataEntryGrid) As Boolean
        Dim j As Integer
        With g
            For j = 1 To .GetRowCount

                ' Percentage text that is Nothing counts as blank, the same as whitespace.
                If Trim(.GetCellText(j, ECOL.LEDGERNAME)) = String.Empty AndAlso _
                (.GetCellText(j, ECOL.PERCENTAGE) Is Nothing OrElse _
                Trim(.GetCellText(j, ECOL.PERCENTAGE)) = String.Empty) Then

                ElseIf (Trim(.GetCellText(j, ECOL.LEDGERNAME)) = String.Empty AndAlso _
                              (Not (.GetCellText(j, ECOL.PERCENTAGE) Is Nothing OrElse _
                              Trim(.GetCellText(j, ECOL.PERCENTAGE)) = String.Empty))) Then

                    .GotoCell(j, ECOL.PERCENTAGE)
                    ShowErrorMessage("Empty Value not allowed for Vat Class")
                    Exit Function

                ElseIf (Not Trim(.GetCellText(j, ECOL.LEDGERNAME)) = String.Empty AndAlso _
                               (.GetCellText(j, ECOL.PERCENTAGE) Is Nothing OrElse _
                               Trim(.GetCellText(j, ECOL.PERCENTAGE)) = String.Empty)) Then
                    .GotoCell(j, ECOL.PERCENTAGE)
                    ShowErrorMessage("Empty Value not allowed for Percentage")
                    Exit Function
                End If
                Trim(.GetCellText(j, ECOL.VatClass))
            Next
        End With
        Return True
    End Function

#End Region


#Region "CheckAllData"
    Private Function CheckAllDataBeforeClosing() As Boolean
    End Function
#End Region

#Region "Save Posts"

    Private Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Protected Overrides Sub AfterMasterSave(ByVal bSaveFromVoucher As Boolean)

    End Sub

    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)

    End Sub
#End Region

#Region "New Code"

    Public Function isVatTax(ByVal LedgerName As String) As Boolean
    End Function

    ''' <summary>
    ''' Calculation Total Percentage.
    ''' </summary>
    ''' <returns>Returns Percentage</returns>
    ''' <remarks></remarks>
    Private Function GetTotalPercentage(ByRef g As GridExtensions.DataEntryGrid, ByVal rowIndex As Integer, ByVal value As Decimal) As Decimal
        ' Same substitution as GetTotal, but cell values are added as GetCellValue returns them,
        ' without RemovePercentageSign.
        Dim total As Decimal = 0

        For index As Integer = iStartRow To g.RowCount
            If rowIndex <> index Then
                total += g.GetCellValue(index, ECOL.PERCENTAGE) 'Value
            Else
                total += value

            End If
        Next

        Return total
    End Function

    Private Function GetTotalPercentage(ByRef g As GridExtensions.DataEntryGrid) As Decimal

        Dim index As Integer = 0

        For index = g.Row + 1 To g.RowCount
            If Val(g.GetCellText(index, 6)) Then
            Else
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Calculating Addition.
    ''' </summary>
    ''' <returns>Addition</returns>
    ''' <remarks></remarks>
    Private Function GetPartialTotal(ByRef g As GridExtensions.DataEntryGrid, ByVal rowIndex As Integer, ByVal value As Decimal) As Decimal
        ' The loop starts below rowIndex, so only later rows count: rows 4 to 7 holding 10, 20, 5
        ' and 15, with rowIndex 5, give 5 + 15 = 20.
        Dim total As Decimal = 0

        For index As Integer = rowIndex + 1 To g.RowCount
            If index <> rowIndex Then
                total += g.GetCellValue(index, ECOL.PERCENTAGE)
            Else
                total += value
            End If
        Next

        Return total
    End Function

#End Region

#Region "FirstDefaultValuesSection"
    <Obsolete()> _
    Private Sub FirstSelection()

    End Sub

    <Obsolete()> _
    Public Sub PrepareForm()

    End Sub

    <Obsolete()> _
     Public Sub AlreadyLoaded()

    End Sub

    <Obsolete()> _
    Private Sub FillExistingData()

    End Sub

    <Obsolete()> _
    Private Sub FillSalesPurchaseDataNew(ByRef dt As DataTable, ByRef mType As String, ByRef GrdClass As GridExtensions.DataEntryGrid)

    End Sub

    <Obsolete()> _
    Private Sub FillSalesPurchaseData(ByRef rs As ADODB.Recordset, ByRef mType As String, ByRef GrdClass As GridExtensions.DataEntryGrid)

    End Sub

    <Obsolete()> _
    Public Function GetLastSavedId(ByVal dt As DataTable) As Integer

    End Function

#End Region

End Class
