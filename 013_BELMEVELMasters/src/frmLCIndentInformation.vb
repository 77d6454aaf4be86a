' Lets the user enter and review a letter of credit's indent lines (description, quantity, unit,
' rate and value) in a grid, with a currency chosen from a combo. On load, the currency list is
' filled first, then the combo is set to the currency of the LC passed in through LC, and then the
' grid is built. The grid is either filled from the stored detail rows of ViewLCMaster.ID or left
' with one blank line. Quantity or rate edits recompute the line value and the footer totals.
' GetData then copies the grid rows into ViewLCMaster.dtLCDt.
Imports System.Runtime.InteropServices

Public Class frmLCIndentInformation

    Public LC As ILCMaster
    Dim uomView As IUnitOfMeasureView
    Dim dtItem As DataTable

    ''' <summary>
    ''' Grid column indexes. Column 0 holds the serial number, so the data columns start at 1.
    ''' </summary>
    Private Enum ECol As Integer
        Description = 1
        Quantity = 2
        Unit = 3
        Rate = 4
        Value = 5
    End Enum

    ''' <summary>
    ''' Row 0 is the grid header, so data lines start at row 1.
    ''' </summary>
    Private Enum EROW As Integer
        Header = 0
        StartRow = 1
    End Enum

    ''' <summary>
    ''' The steps run in this order because setLastTransaction reads the combo's data source, which
    ''' FillCurrency sets. An exception in any step skips the steps after it.
    ''' </summary>
    Private Sub frmLCIndentInformation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FillCurrency()
            setLastTransaction()
            GridLoad()
        Catch ex As Exception

        End Try
        
    End Sub
    ''' <summary>
    ''' Sums quantity and value over rows 1 to Rows.Count-1, skipping the header. Val turns blank or
    ''' non-numeric text into 0. For example, rows with quantities 2 and 3 and values 50 and 90 show
    ''' 5 and 140.
    ''' </summary>
    Private Sub GetTotal()
        Dim i As Integer
        Dim dQty As Double = 0.00
        Dim dVal As Double = 0.00
        Dim dTotQty As Double = 0.00
        Dim dTotVal As Double = 0.00

        For i = 1 To grd.Rows.Count - 1
            dQty = Val(grd.Item(i, ECol.Quantity).Value)
            dVal = Val(grd.Item(i, ECol.Value).Value)

            dTotQty = dTotQty + dQty
            dTotVal = dTotVal + dVal
        Next

        lblTotalQuantity.Text = dTotQty
        lblTotalValue.Text = dTotVal
    End Sub
    Private Sub FillCurrency()
        ' The combo's stored value is iCurrencyId and its displayed text is sCurrencyCode.
        ' setLastTransaction relies on both columns.
        cmbCurrency.FillData(GetDataTable("SELECT distinct iCurrencyId,sCurrencyCode,sCurrencyName FROM tblCurrency"), "iCurrencyId", "sCurrencyCode", False, True, eFillType.FillByID)
    End Sub
    ''' <summary>Selects the currency of the LC's transaction (its CurrencyName) when an LC is given.</summary>
    Private Sub setLastTransaction()
        ' The combo has no currencies to match until FillCurrency has run.
        Dim currencies As DataTable = TryCast(cmbCurrency.Properties.DataSource, DataTable)
        If LC Is Nothing OrElse currencies Is Nothing Then Return
        For Each row As DataRow In currencies.Rows
            ' Matches on the currency code, not the ID. If no code matches, the combo keeps its
            ' current selection.
            If row("sCurrencyCode").ToString() = LC.CurrencyName Then
                cmbCurrency.EditValue = row("iCurrencyId")
                Exit For
            End If
        Next
    End Sub
    Private Sub GridLoad()
        Dim sSQL As String
        Dim rowIndex As Integer
        Dim iMaxCount As Integer
        Dim dtUOM As DataTable


        'Fill Grid UOM
        uomView = New UnitOfMeasureView
        dtUOM = uomView.getUnitOfMeasureList()

        With grd
            .Init()
            .setColumnCount(5)
            .SetColumnWidth(1, 40)
            .SetColumnWidth(2, 160)
            .SetColumnAlignment(2)
            .SetColumnWidth(3, 80)
            .SetColumnWidth(4, 70)
            .SetColumnWidth(5, 80)
            ' Column 6 gets zero width, so it is hidden.
            .SetColumnWidth(6, 0)
            .setColumnLabel(0, EROW.Header, "Sr. No.")
            .setColumnLabel(1, EROW.Header, "Items Description")
            .setColumnLabel(2, EROW.Header, "#Quantity")
            .setColumnLabel(3, EROW.Header, "Unit")
            .setColumnLabel(4, EROW.Header, "Rate")
            .setColumnLabel(5, EROW.Header, "Value")
            .setColumnType(3, 1)
            .FillColumnListFromDataTable(3, dtUOM, "Sym", "ID")
            .setColumnType(4, 1)
            .setStringFormat("###,##,##,##,##,##,##,##,##,##,##0")
            ' Each DecimalColumn assignment is followed by its own DecimalPlace. Quantity, rate
            ' and value are each given 0 decimals in turn.
            .DecimalColumn = ECol.Quantity
            .DecimalPlace = 0

            .DecimalColumn = ECol.Rate
            .DecimalPlace = 0

            .DecimalColumn = ECol.Value
            .DecimalPlace = 0
            ' Ensures at least one editable line exists below the header.
            AddNewRow(1)
            'Populate grid for update
            If BELMEVEL.Masters.ViewLCMaster.ID > 0 Then
                ' The INNER JOIN to the unit table drops any detail row whose unit has no match in
                ' tblUnitOfMeasurements.
                sSQL = "SELECT IndentDetail.iLCMasterDetailId,sItemDesc,dQty,sSymbol," _
                            & " Indent.iUnitOfMeasureID," _
                            & " dRate,dValue,iItemID " _
                            & " FROM (tblLCMaster AS Indent LEFT JOIN tblLCMasterDetail AS IndentDetail " _
                            & " ON Indent.iLCMasterId= IndentDetail.iLCMasterId)" _
                            & " INNER JOIN tblUnitOfMeasurements AS UOM ON IndentDetail.iUnitOfMeasureID = UOM.iUnitOfMeasureID " _
                            & " WHERE Indent.iLCMasterId =" & ViewLCMaster.ID
                dtItem = GetDataTable(sSQL)

                iMaxCount = dtItem.Rows.Count

                'Populate datagrid
                While rowIndex <= (iMaxCount - 1)
                    AddNewRow(grd.Rows.Count)
                    rowIndex = rowIndex + 1
                End While
                ' SetData must follow the row creation above, because it writes into those rows by
                ' index.
                SetData()
            Else
                ' WHERE 1=2 returns no rows, only the detail table's columns, so dtItem has the
                ' same shape in both branches.
                dtItem = GetDataTable("SELECT iLCMasterDetailId,iLCMasterId,iItemId,iUnitOfMeasureID,sItemDesc,dQty,dRate,dValue" _
                                    & " FROM tblLCMasterDetail WHERE 1=2")
                If grd.Rows.Count > 0 Then
                    grd.Item(EROW.StartRow, ECol.Value).Value = ""
                End If
            End If
        End With

    End Sub

    Private Sub AddNewRow(ByVal rowIndex As Integer)
        With grd
            .Rows.Add()
            ' Column 0 is read-only. It shows the new row's own index as its serial number, so the
            ' third data row shows 3.
            .Item(rowIndex, 0).Enabled = False
            .Item(rowIndex, 0).Value = .Rows.Count - 1
            .Item(rowIndex, 0).Tag = -1
        End With
    End Sub

    Private Sub SetData()
        Dim rowIndex As Integer

        With grd
            While rowIndex <= dtItem.Rows.Count - 1
                ' Detail record k goes to grid row k+1, below the header. The Description cell's
                ' Tag keeps the stored detail ID, and GetData writes it back as iLCMasterDetailId.
                .Item(rowIndex + 1, ECol.Description).Tag = dtItem.Rows(rowIndex).Item("iLCMasterDetailId")
                .Item(rowIndex + 1, ECol.Description).Value = dtItem.Rows(rowIndex).Item("sItemDesc")
                .Item(rowIndex + 1, ECol.Quantity).Value = dtItem.Rows(rowIndex).Item("dQty")
                .Item(rowIndex + 1, ECol.Unit).Value = dtItem.Rows(rowIndex).Item("iUnitOfMeasureID")
                .Item(rowIndex + 1, ECol.Rate).Value = dtItem.Rows(rowIndex).Item("dRate")
                .Item(rowIndex + 1, ECol.Value).Value = dtItem.Rows(rowIndex).Item("dValue")
                rowIndex = rowIndex + 1
            End While
        End With
    End Sub

    Private Function ValidateGrd(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
        Select Case dCol
            Case ECol.Quantity, ECol.Rate
        End Select
    End Function

    Public Sub GetData()
        Dim iRowCount As Integer
        Dim iMaxCount As Integer
        Dim dtDetl As DataTable
        Dim _Qty As Double
        Dim _Rate As Double
        Dim dTotQty As Double = 0.00
        Dim dTotVal As Double = 0.00
        Dim dQty As Double = 0.00
        Dim dVal As Double = 0.00
        Dim iLCMasterID As Integer = 0
        ' Uses the empty result only for its column schema. One row is added per grid line.
        dtDetl = GetDataTable("SELECT iLCMasterDetailId,iLCMasterId,iItemId,iUnitOfMeasureID,sItemDesc,dQty,dRate,dValue" _
                                & " FROM tblLCMasterDetail WHERE 1=2")

        iMaxCount = grd.Rows.Count - 1
        ' Walks rows 1 to Rows.Count-1, skipping the header.
        While iRowCount < iMaxCount
            Dim rowNew As DataRow
            iRowCount = iRowCount + 1
            rowNew = dtDetl.NewRow()
            ' Every row built here gets iLCMasterId 0, whatever LC is being edited.
            rowNew("iLCMasterId") = iLCMasterID
            rowNew("iLCMasterDetailId") = grd.Item(iRowCount, ECol.Description).Tag
            rowNew("sItemDesc") = grd.Item(iRowCount, ECol.Description).Value
            _Qty = grd.Item(iRowCount, ECol.Quantity).Value
            rowNew("dQty") = _Qty
            ' Val turns a blank unit cell into 0.
            rowNew("iUnitOfMeasureID") = Val(grd.Item(iRowCount, ECol.Unit).Value)
            _Rate = grd.Item(iRowCount, ECol.Rate).Value
            rowNew("dRate") = _Rate
            rowNew("dValue") = grd.Item(iRowCount, ECol.Value).Value
            dTotQty = dTotQty + Val(_Qty)
            dTotVal = dTotVal + (_Rate * _Qty)
            dtDetl.Rows.Add(rowNew)
        End While

        ' Hands the finished rows to ViewLCMaster. Nothing is written to the database here.
        ViewLCMaster.dtLCDt = dtDetl
    End Sub

    Private Sub grd_CurrentCellActivated(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.CurrentCellActivated
        If grd.CurrentCellAddress.X = ECol.Value Then

        End If
    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
        With grd
            Select Case colIndex
                Case 0

                ' Value is recomputed only once both quantity and rate are filled. For example,
                ' quantity 4 and rate 25 give 100. If the other operand is blank, the cell is left
                ' unchanged.
                Case ECol.Quantity
                    If grd.Item(rowIndex, ECol.Rate).Value = "" Then Exit Select
                    .Item(rowIndex, ECol.Value).Value = (Val(grd.Item(rowIndex, ECol.Quantity).Value) * Val(grd.Item(rowIndex, ECol.Rate).Value))
                Case ECol.Rate
                    If grd.Item(rowIndex, ECol.Quantity).Value = "" Then Exit Select
                    .Item(rowIndex, ECol.Value).Value = (Val(grd.Item(rowIndex, ECol.Quantity).Value) * Val(grd.Item(rowIndex, ECol.Rate).Value))
            End Select

            ' Runs after every cell validation, including columns that are not recalculated, so
            ' the footer totals follow the grid.
            GetTotal()
        End With
    End Sub
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus

    End Sub
    Private Sub txtTotalIndentQty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTotalIndentQty.Validating
        ' Cancelling keeps focus in the box while its text fails the control's own match
        ' expression.
        e.Cancel = Not txtTotalIndentQty.MatchExpression()
    End Sub
    Private Sub txtTotalIndentValue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTotalIndentValue.Validating
        e.Cancel = Not txtTotalIndentValue.MatchExpression()
    End Sub
End Class
