Imports BELMEVEL.UI.Controls
Imports Enums = BELMEVEL.eReportWindowsType
Imports Controls = BELMEVEL.UI.Controls
Imports GridExtensions

<Serializable()> Public Class DlgCRBillsReceivables
    Implements IReportCustomizeDialog

    ''' <summary>Reads and clears the ageing periods grid.</summary>
    Private m_ObjControlFunctions As New ControlFunctions

    Public DisplayOptions As ParamBillsReceivables
    Dim sWindowID As String

    Public Sub New(ByVal prop As ParamBillsReceivables, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.Setting, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        ' MyBase.New has to be the first statement of a Visual Basic constructor, so it runs
        ' before InitializeComponent creates this dialog's own controls.
        MyBase.New(bFontTab, bChartTab, bDateTab, , eTab, selectControl:=selectControl)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' InitializeComponent has already run here; grd is Nothing until then, so grd.LoadLayout
        ' below must stay after it.
        If Not (prop Is Nothing) Then
            ' Edits go to the object returned by prop.Clone, not to the prop passed in. A Nothing
            ' prop gets a new ParamBillsReceivables with its own defaults.
            Me.DisplayOptions = CType(prop.Clone, ParamBillsReceivables)
        Else
            Me.DisplayOptions = New ParamBillsReceivables
        End If
        ' strWindowID must not be Nothing. GridSettings and CellStyles call sWindowID.Equals,
        ' which would throw a NullReferenceException.
        Me.sWindowID = strWindowID
        'CODE STARTS FOR TR-200724826 [07-Apr-2008]
        Me.grd.LoadLayout()
        'CODE ENDS FOR TR-200724826 [07-Apr-2008]
        Me.Icon = GetIconImage(strWindowID)
    End Sub


    Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Returns the live DisplayOptions instance that this dialog keeps editing.
    ''' </summary>
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    ''' <summary>
    ''' Unlike the constructor, prop is stored here without Clone. A prop of another type fails in
    ''' CType with an InvalidCastException.
    ''' </summary>
    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        If prop Is Nothing Then
            Me.DisplayOptions = New ParamBillsReceivables
        Else
            Me.DisplayOptions = CType(prop, ParamBillsReceivables)
        End If
        ' Refilling the sorting list also resets its selection to the first item.
        FillSortingCombo()
        FillLedgerCombo()
        Me.CboLedgerName.SelectedIndex = Me.CboLedgerName.FindStringExact(If(Me.DisplayOptions.LedgerID <> 0, Me.DisplayOptions.LedgerName, Me.DisplayOptions.GroupName))
    End Sub

    ''' <summary>The debtors' and creditors' groups (their ledgers' bills: receivable, payable) and the ledgers kept bill by bill.</summary>
    Private Sub FillLedgerCombo()
        Me.CboLedgerName.Populate(New DBMisc().GetDataTableSQL("SELECT GroupID AS ID, Name, 'Group' AS Kind FROM [Group] WHERE Name IN (@p0, @p1) UNION ALL SELECT ID, Name, 'Ledger' FROM LEDGER WHERE IsBillwiseOn = 1 ORDER BY 3, 2", SQL.Group.DEBTORS, SQL.Group.CREDITORS), 0)
    End Sub

    ''' <summary>
    ''' Replaces lstDurationRanges with the rows currently in the grid; the ledger or group chosen.
    ''' </summary>
    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        Me.DisplayOptions.lstDurationRanges = m_ObjControlFunctions.ConvertGridToAgeingArray(grd, False)
        ' The ledger chosen (its bills), or the group (its ledgers' bills: Sundry Creditors gives the bills payable).
        If Me.CboLedgerName.SelectedIndex >= 0 Then
            Dim isGroup As Boolean = Me.CboLedgerName.ItemDescription = "Group"
            Me.DisplayOptions.LedgerID = If(isGroup, 0, Me.CboLedgerName.ItemDataLong)
            Me.DisplayOptions.LedgerName = If(isGroup, "", Me.CboLedgerName.Text)
            If isGroup Then Me.DisplayOptions.GroupID = Me.CboLedgerName.ItemDataLong : Me.DisplayOptions.GroupName = Me.CboLedgerName.Text
        End If
    End Sub


    ''' <summary>
    ''' Clear comes first so repeated calls do not add duplicate entries. The three listed windows
    ''' get two choices with 41107 first, so 41107 becomes the default. Any other window gets only
    ''' 41105.
    ''' </summary>
    Private Sub FillSortingCombo()
        Me.cboSorting.Items.Clear()
        Select Case Me.sWindowID
            Case "Bills_Receivable", "Bills_Payable", "Exchange_Variance"
                Me.cboSorting.Items.Add(clsUserMessage.GetUserMessage(41107))
                Me.cboSorting.Items.Add(clsUserMessage.GetUserMessage(41105))
            Case Else
                Me.cboSorting.Items.Add(clsUserMessage.GetUserMessage(41105))
        End Select
        Me.cboSorting.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds a three-column grid: column 1 for the name, column 2 for From, column 3 for To.
    ''' Header row 0 sits above five data rows.
    ''' </summary>
    Private Sub GridSettings()
        If Me.sWindowID.Equals("Bills_Receivable") Then ' TV-00769
            Dim arrRangeName() As String = New String() {clsUserMessage.GetUserMessage(41108), clsUserMessage.GetUserMessage(41109), _
                                             clsUserMessage.GetUserMessage(41110), clsUserMessage.GetUserMessage(41111), _
                                             clsUserMessage.GetUserMessage(41112)}

            Me.grd.Obj.ColCount = 3
            '------------------------------------------------------------------------------------------------------------------
            'Grid Column Headings : data entered in the cell are transferred to this name variable
            '------------------------------------------------------------------------------------------------------------------
            Me.grd.Obj.ColWidths.SetRange(1, 1, 10)
            Me.grd.Obj.ColWidths.SetRange(2, 2, 15)
            Me.grd.Obj.ColWidths.SetRange(3, 2, 70)
            Me.grd.Obj.Item(0, 1) = getColumnHeader("Name")
            Me.grd.Obj.Item(0, 2) = clsUserMessage.GetUserMessage(41103)
            Me.grd.Obj.Item(0, 3) = clsUserMessage.GetUserMessage(41104)
            Me.grd.TransferHeaderName("Age")
            Me.grd.SetButtonCell(Me.sWindowID)
            ' Data rows 0 to 4 land in grid rows 1 to 5.
            For i As Integer = 0 To 4
                AddRow(i)
            Next

            Dim RenameInfo As New GridRenameColumnInfo("Age", New String() {clsUserMessage.GetUserMessage(41103), clsUserMessage.GetUserMessage(41104)})
            Me.grd.ColumnRenameInfo = RenameInfo
        Else
            Dim arrRangeName() As String = New String() {clsUserMessage.GetUserMessage(41108), clsUserMessage.GetUserMessage(41109), _
                                                          clsUserMessage.GetUserMessage(41110), clsUserMessage.GetUserMessage(41111), _
                                                          clsUserMessage.GetUserMessage(41112)}

            Me.grd.Obj.ColCount = 3
            '------------------------------------------------------------------------------------------------------------------
            'Grid Column Headings : data entered in the cell are transferred to this name variable
            '------------------------------------------------------------------------------------------------------------------
            Me.grd.Obj.ColWidths.SetRange(1, 1, 10)
            Me.grd.Obj.ColWidths.SetRange(2, 2, 15)
            Me.grd.Obj.ColWidths.SetRange(3, 2, 70)
            Me.grd.Obj.Item(0, 1) = getColumnHeader("Name")
            Me.grd.Obj.Item(0, 2) = clsUserMessage.GetUserMessage(41103)
            Me.grd.Obj.Item(0, 3) = clsUserMessage.GetUserMessage(41104) '"From","To"
            Me.grd.TransferHeaderName("Age")
            Me.grd.SetButtonCell(Me.sWindowID)
            For i As Integer = 0 To 4
                AddRow(i)
            Next

            Dim RenameInfo As New GridRenameColumnInfo("Age", New String() {clsUserMessage.GetUserMessage(41103), clsUserMessage.GetUserMessage(41104)})
            Me.grd.ColumnRenameInfo = RenameInfo
        End If
    End Sub

    ''' <summary>
    ''' Grid row is rowIndex + 1 because row 0 holds the headers. Only the first row takes its name
    ''' from Ageing(0). From and To are read at rowIndex, so they need entries for every index from
    ''' 0 to 4.
    ''' </summary>
    Private Sub AddRow(ByVal rowIndex As Integer)

        '------------------------------------------------------------------------------------------------------------------
        'Grid Data Display or its contents are put into the display variable in the form of arraylist
        '------------------------------------------------------------------------------------------------------------------
        If rowIndex = 0 Then
            Me.grd.Obj.Item(1, 1) = DisplayOptions.Ageing(0).ToString
            Me.grd.Obj.Item(1, 2) = DisplayOptions.From(0)
            Me.grd.Obj.Item(1, 3) = DisplayOptions.To(0)
        Else
            Me.grd.Obj.Item(rowIndex + 1, 1) = clsUserMessage.GetUserMessage(41106)
            Me.grd.Obj.Item(rowIndex + 1, 2) = DisplayOptions.From(rowIndex)
            Me.grd.Obj.Item(rowIndex + 1, 3) = DisplayOptions.To(rowIndex)
        End If
        Trace.WriteLine(rowIndex)
        Me.CellStyles(rowIndex)
    End Sub

    ''' <summary>
    ''' Only Bills_Receivable greys the From and To cells; other windows keep the default colour.
    ''' </summary>
    Private Sub CellStyles(ByVal rowIndex As Integer)
        'TV-00769
        If Me.sWindowID.Equals("Bills_Receivable") Then
            Me.grd.Obj.Item(rowIndex + 1, 2).ForeColor = Color.Gray
            Me.grd.Obj.Item(rowIndex + 1, 3).ForeColor = Color.Gray
        End If

    End Sub

    ''' <summary>
    ''' The header row and the name column always pass. A To value lower than the From value in the
    ''' same row raises message 4243, while an equal value is accepted. Text that is not a number
    ''' fails in CInt.
    ''' </summary>
    Private Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String) As Boolean
        '----------------------------------------------------------------------
        'Checks on valid values and adds deleted cells if required
        'throws exception for invalid data or value returns false
        '----------------------------------------------------------------------

        '   valid values = Numerics
        '------------------------------------------------------------------------

        'If numbers are written in "From" column : check for value less than 0
        '           numbers can be typed in only the last 2 column of the grid.

        'If numbers are written in "To" column : check for value less than 0
        '           next cell value > current cell value

        'If new entry for cell is "Numbers" else check for string value to be associated with column

        'Then the Current "From" date field will be set to Prev "To" date field + 1

        'If Current "To" date field value is -1 then deletecells till the last cell and disable the cells

        If rowIndex = 0 Then
            Return True
        End If
        If colIndex = 1 Then
            Return True
        ElseIf colIndex = 3 Then
            'CODE STARTS FOR MODIFGRIDVALIDATION(24/02/08 :for allowing same data in from and to)
            If CInt(value) < CInt(Me.grd.Obj.Item(rowIndex, colIndex - 1)) Then ' Then if new data(change being done in cell) in 3rd column is less than data in 2nd column
                Throw New BELMEVELException(clsUserMessage.GetUserMessage(4243), "Report_CashFlow")
            End If
            'CODE ENDS FOR MODIFGRIDVALIDATION(24/02/08)
            If CDbl(value) < 0 Then
                Throw New BELMEVELException(clsUserMessage.GetUserMessage(4244), "Report_CashFlow")
            Else
                Dim strMaxRows As String
                Dim iMaxRows As Integer
                If value.Trim.Equals("-1") Then

                    strMaxRows = clsUserMessage.GetUserMessage(41106)
                    iMaxRows = rowIndex - 1
                    Me.grd.Obj.Cols.Move(rowIndex + 1, -1)
                    Me.grd.Obj.Rows(rowIndex + 1).Hidden = True
                Else

                    strMaxRows = DisplayOptions.Ageing(0)
                    iMaxRows = 4
                    Me.grd.Obj.Cols.Move(iMaxRows + 1, -1)
                    Me.grd.Obj.Rows(iMaxRows + 1).Hidden = True
                    Me.grd.Obj.Item(rowIndex + 1, 1) = clsUserMessage.GetUserMessage(41106)
                    Me.grd.Obj.Item(rowIndex + 1, 2) = value
                End If
                Me.grd.Obj.Item(rowIndex + 1, 1) = strMaxRows
                ' The entered To plus one is written into the From column at grid row rowIndex +
                ' 2. For example, a To of 30 writes 31.
                Me.grd.Obj.Item(rowIndex + 1 + 1, 2) = CType(value, Integer) + 1
            End If
        End If
        Return True
    End Function

#Region "Grid Events"
    ''' <summary>
    ''' Any failure sets Cancel before rethrowing. The specific exception types must stay above
    ''' Exception, because the first matching Catch wins. ArgumentNullException maps to message 3111
    ''' and ArgumentOutOfRangeException to 3112.
    ''' </summary>
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
        'changes property of the drg object: value changed
        'Not ok() msgbox always -> throw new BELMEVELException -> form Reports -> catch block -> msgbox
        'code changing necessary in form Reports
        Try
            Cancel = Not Me.ValidateGrid(rowIndex, colIndex, value)
        Catch ex As ArgumentNullException
            Cancel = True
            Throw New BELMEVELException(clsUserMessage.GetUserMessage(3111), "Report_CashFlow")
        Catch ex As ArgumentOutOfRangeException
            Cancel = True
            Throw New BELMEVELException(clsUserMessage.GetUserMessage(3112), "Report_CashFlow")
        Catch ex As Exception
            Cancel = True
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Only the To column is checked on leaving a cell. The return value is ignored, so only a
    ''' thrown exception has any effect.
    ''' </summary>
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus
        If colIndex = 3 Then
            Me.ValidateGrid(rowIndex, colIndex, value)
        End If
    End Sub

    Private Sub TransferAgingPeriods()


        Dim arr As ArrayList = m_ObjControlFunctions.ConvertGridToAgeingArray(Me.grd, False)
        For Each agingPeriod As DurationPeriod In arr

        Next
        ' The grid is cleared and then rebuilt from DisplayOptions, not from arr.
        m_ObjControlFunctions.ClearGrid(Me.grd, 0)
        Dim strWindowID As String = Me.sWindowID.ToString
        Select Case strWindowID
            Case "Bills_Receivable"


        End Select
        AddRow(0)
        AddRow(1)
        AddRow(2)
        AddRow(3)
        AddRow(4)
    End Sub

    ''' <summary>
    ''' The grid is refilled from DisplayOptions, so cell edits made since the last load are lost.
    ''' </summary>
    Private Sub TransferAgingPeriodsInGrid()
        Dim i As Integer = 0
        m_ObjControlFunctions.ClearGrid(Me.grd, 0)
        AddRow(0)
        AddRow(1)
        AddRow(2)
        AddRow(3)
        AddRow(4)
    End Sub
#End Region

    ''' <summary>
    ''' Toggling age-wise clears the grid and reloads it, which discards edits that are still only
    ''' in the grid.
    ''' </summary>
    Private Sub chkAgeWise_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAgeWise.CheckedChanged
        Me.grd.ClearGrid()
        TransferAgingPeriodsInGrid()
    End Sub
End Class
