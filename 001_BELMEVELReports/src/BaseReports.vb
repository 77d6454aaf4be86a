Imports Syncfusion.Windows.Forms.Grid

''' <summary>
''' Base of the report windows: holds the report's options and title, implements the report
''' window contract (IReportForm) with defaults a report overrides, and gives the helpers the
''' reports share (wait cursor, customize dialog, grid lists for printing and export).
''' </summary>
Public Class BaseReports
    Inherits Form
    Implements IReportForm

    ''' <summary>The report's options (its ParamX object).</summary>
    Public Property Options() As Object
    ''' <summary>The title shown on the window and printed above the report.</summary>
    Public Property ReportTitle() As String
    ''' <summary>The key the window is registered under in the main window.</summary>
    Public Property WindowKey() As String
    Public Property IsActive() As Boolean
    Public Property AllowDragDrop() As Boolean
    ''' <summary>Whether the customize dialog applies its changes to the report as they are made.</summary>
    Public Property ShowReportOnDialogChange() As Boolean
    ''' <summary>The report was opened from a menu item (not from another report).</summary>
    Public Property MenuItem() As Boolean
    ''' <summary>Where the report was opened from (a voucher or another report); handed on to its options.</summary>
    Public Property Source() As Object
    ''' <summary>Order reports: show goods delivered but not yet posted.</summary>
    Public Property DeliveredNotPosted() As Boolean
    ''' <summary>Order reports: pick the bill of materials of the ordered items.</summary>
    Public Property PickBom() As Boolean
    ''' <summary>The id of the control (row) the report was drilled into from, handed to the detail window.</summary>
    Public Property ControlID() As Integer
    ''' <summary>The report window itself, as its options dialog reads the report's settings (Report.SysTo).</summary>
    Protected ReadOnly Property Report() As BaseReports
        Get
            Return Me
        End Get
    End Property
    ''' <summary>The date the report runs to, handed to its options before they are customized (guess from the name).</summary>
    Public Property SysTo() As Date
    ''' <summary>The grid the user works in; the first grid of the report when none was set.</summary>
    Public Property ActiveGrid() As GridControl
        Get
            If mActiveGrid Is Nothing Then
                Dim grids As GridControl() = GetGrids()
                If grids IsNot Nothing AndAlso grids.Length > 0 Then Return grids(0)
            End If
            Return mActiveGrid
        End Get
        Set(ByVal value As GridControl)
            mActiveGrid = value
        End Set
    End Property
    Private mActiveGrid As GridControl

    ''' <summary>The report's main grid and its grand-total grid, when the designer names them.</summary>
    Protected WithEvents gcBase As GridExtensions.BaseGrid
    Protected WithEvents gcGT As GridExtensions.BaseGrid
    ''' <summary>The report toolbar's Edit, Column chooser and Settings buttons, which some report
    ''' designers set up (a guess from those designers: they are declared in none of them).</summary>
    Friend btnEdit As New Landevel.UI.XpButton
    Friend cmdColumnChooser As New Landevel.UI.XpButton
    Friend cmdSetting_New As New Landevel.UI.XpButton
    ''' <summary>Builds the report's data off the screen thread.</summary>
    Protected WithEvents BackgroundReportWorker As New System.ComponentModel.BackgroundWorker

    Public Sub New()
    End Sub

    ''' <summary>True while the window sets itself up, so handlers can tell the grid is still being built.</summary>
    Protected FormLoading As Boolean
    ''' <summary>Whether the report is shown again after it is printed.</summary>
    Public ShowReportOnPrint As Boolean

    ''' <summary>The font the report's grids are drawn in: the window's own font.</summary>
    Protected ReadOnly Property AppearanceFont() As Font
        Get
            Return Font
        End Get
    End Property

    ''' <summary>Stretches the report's grids to the width of what holds them after the window is resized.</summary>
    Protected Sub ResizeControls()
        For Each grid As GridControl In GetMultiGridControl()
            grid.Width = grid.Parent.ClientSize.Width - grid.Left
        Next
    End Sub

    ''' <summary>Sets the window's height, given in twips (15 to a pixel).</summary>
    Protected Sub SetHeight(ByVal twips As Integer)
        Height = twips \ 15
    End Sub

    ''' <summary>Guards the two grids' LeftColChanged handlers against setting each other in turn.</summary>
    Protected m_gridscrollled As Boolean
    Private mGridInfo As ReportGridInfo

    ''' <summary>The grid the report works in, with its cell notes (Nothing when the report has no grid).</summary>
    Protected Function GetActiveGridControl(ByVal frm As Form) As ReportGridInfo
        If ActiveGrid Is Nothing Then Return Nothing
        If mGridInfo Is Nothing OrElse mGridInfo.Item IsNot ActiveGrid Then mGridInfo = New ReportGridInfo(ActiveGrid)
        Return mGridInfo
    End Function

    ''' <summary>Whether the cell at (row, col) of the working grid holds a name (text that is not a number).</summary>
    Protected Function CellContainsName(ByVal rowIndex As Integer, ByVal colIndex As Integer) As Boolean
        If ActiveGrid Is Nothing Then Return False
        Dim text As String = ActiveGrid(rowIndex, colIndex).Text
        Return text <> "" AndAlso Not IsNumeric(text)
    End Function

    ''' <summary>Makes grid the grid the report works in.</summary>
    Protected Sub ExGridInitialize(ByVal grid As GridControl)
        ActiveGrid = grid
    End Sub

    ''' <summary>Gives the cell a right-aligned amount format and returns it (for setting its value).</summary>
    Protected Shared Function PutCurrencyFormat(ByVal style As GridStyleInfo) As GridStyleInfo
        style.CellValueType = GetType(Decimal)
        style.Format = "#,##0.00"
        style.HorizontalAlignment = GridHorizontalAlignment.Right
        Return style
    End Function

    ''' <summary>The number in a cell of the report's main grid.</summary>
    Protected Property Float(ByVal rowIndex As Integer, ByVal colIndex As Integer) As Double
        Get
            Return Val(gcBase(rowIndex, colIndex).CellValue)
        End Get
        Set(ByVal value As Double)
            gcBase(rowIndex, colIndex).CellValue = value
        End Set
    End Property

    ''' <summary>Shows again every row of the main grid that a collapsed (plus) row had hidden.</summary>
    Protected Sub ExpandAll()
        If gcBase Is Nothing Then Return
        For r As Integer = 1 To gcBase.RowCount
            gcBase.Model.Rows(r).Hidden = False
        Next
    End Sub

    ''' <summary>Lines the totals grid's columns up with the main grid's.</summary>
    Protected Sub FormatGrid()
        If gcBase Is Nothing OrElse gcGT Is Nothing Then Return
        For c As Integer = 0 To Math.Min(gcBase.ColCount, gcGT.ColCount)
            gcGT.Model.ColWidths(c) = gcBase.Model.ColWidths(c)
        Next
    End Sub

    ''' <summary>Whether the user changed the report's layout since it was opened, and what changed.</summary>
    Protected _isReportCustomized As Boolean
    Protected ReportChangeItems As New ArrayList

    ''' <summary>Forgets the layout changes made to the report.</summary>
    Protected Sub ResetReportChangeItems()
        _isReportCustomized = False
        ReportChangeItems.Clear()
    End Sub

    ''' <summary>The report window stops being the active one.</summary>
    Protected Sub Leave_MDIChild()
        IsActive = False
    End Sub

    Protected Sub CallOnLeave(ByVal sender As Object, ByVal e As EventArgs)
        Leave_MDIChild()
    End Sub

    ''' <summary>Whether the user may change the data the report shows (no per-user rights are kept here).</summary>
    Protected Function GrantWrite() As Boolean
        Return True
    End Function

    ''' <summary>Takes the report's options from a saved settings file (none: the defaults).</summary>
    Protected Sub SetupReportParam(ByVal fileName As String, ByVal windowID As String)
        SetParam(fileName)
    End Sub

    ''' <summary>Opens the customize dialog on its display tab.</summary>
    Protected Sub Customize()
        ShowCustomize(eTabIndex.DISPLAY)
    End Sub

    ''' <summary>Opens the detail under the current cell; a report that has one overrides this.</summary>
    Protected Overridable Sub DrillDown()
        If ActiveGrid IsNot Nothing Then DrillDown(ActiveGrid.CurrentCell.RowIndex, ActiveGrid.CurrentCell.ColIndex)
    End Sub

    Protected Overridable Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)
    End Sub

    ''' <summary>Opens the report the options are for (ParamX opens report X) over those options.</summary>
    Protected Sub DrillDown(ByVal options As Object)
        Call New ReportsFactory().ShowReport(options.GetType().Name.Substring(5), options)
    End Sub

    ''' <summary>Makes the window count as left (no longer active) when another window is activated.</summary>
    Protected Sub SetHandler()
        AddHandler Deactivate, AddressOf CallOnLeave
    End Sub

    ''' <summary>Puts the options' captions on the report's columns; a report with captions to map overrides it.</summary>
    Protected Overridable Sub MapText()
    End Sub

    ''' <summary>The ID of the window (its entry in WID); a report's GetWindowID returns it.</summary>
    Public Property WindowID() As String

    ''' <summary>Shows title as the window's caption and keeps it as the report's title.</summary>
    Protected Sub SetHeader(ByVal title As String)
        ReportTitle = title
        Text = title
    End Sub

    ''' <summary>Sets the report's controls up: its first grid becomes the one the user works in.</summary>
    Protected Sub InitFormControls()
        Dim grids As GridControl() = GetMultiGridControl()
        If grids.Length > 0 Then ExGridInitialize(grids(0))
    End Sub

    ''' <summary>Lays the working grid out again for the options (from row on, starting at column startCol) and redraws it.</summary>
    Protected Sub ChangeGrid(ByVal options As GridExtensions.IMyGridHelper, Optional ByRef row As Integer = 0, Optional ByVal startCol As Integer = 1)
        If ActiveGrid IsNot Nothing Then ActiveGrid.Refresh()
    End Sub

    ''' <summary>Whether the box holds a date.</summary>
    Protected Shared Function CheckDate(ByVal box As TextBox) As Boolean
        Return IsDate(box.Text)
    End Function

    ''' <summary>Whether text holds something other than blanks.</summary>
    Protected Shared Function CheckText(ByVal text As String) As Boolean
        Return text.Trim() <> ""
    End Function

    ''' <summary>Runs a statement that changes the company database; returns the rows it touched.</summary>
    Protected Shared Function ExecDMLCommand(ByVal sql As String) As Integer
        Return SQLHelper.ExecuteNonQuery(sql)
    End Function

    ''' <summary>The filters put on the report's columns (column, condition, values).</summary>
    Protected ReadOnly FilteredColumns As New ColumnFilterCollection

    ''' <summary>Whether the keys that jump to the grid's last (first) row may move there; set by the designers, stored.</summary>
    Protected IsMoveLastRowAllowed As Boolean = True
    Protected IsMoveFirstRowAllowed As Boolean = True

    ''' <summary>The grid the user works in.</summary>
    Protected Function GetCurrentGrid() As GridControl
        Return ActiveGrid
    End Function

    ''' <summary>Shows another report window beside this one (in the same main window).</summary>
    Protected Sub ShowForm(ByVal frm As Form)
        frm.MdiParent = MdiParent
        frm.Show()
    End Sub

    ''' <summary>Fits the report's grids to the window again.</summary>
    Protected Sub ResizeReport()
        ResizeControls()
    End Sub

    ''' <summary>The report's period as printed above it.</summary>
    Protected Function GetDateRangeString(ByVal grid As Object, ByVal rs As Object) As String
        Return GetDateRange()
    End Function

    ''' <summary>Keeps the totals grid scrolled with the main grid.</summary>
    Protected Sub grd_LeftColChanged(ByVal sender As Object, ByVal e As GridRowColIndexChangedEventArgs)
        If gcBase IsNot Nothing AndAlso gcGT IsNot Nothing Then gcGT.LeftColIndex = gcBase.LeftColIndex
    End Sub

    ''' <summary>Prints the report's active grid to the print preview window (frmPrintPreview), which it returns.</summary>
    Public Function Preview() As frmPrintPreview
        If ActiveGrid Is Nothing Then Return Nothing
        Dim frm As New frmPrintPreview With {.grd = ActiveGrid, .ReportName = Text, .Settings = New PrintPageSettings, .Text = "Print Preview: " & Text}
        frm.GeneratePreview()
        frm.Show(Me)
        Return frm
    End Function

    ''' <summary>The report as text, a line per shown row of the active grid, the cells apart by tabs.</summary>
    Public Function GetReportText() As String
        Dim g As GridControl = ActiveGrid
        Dim lines As New List(Of String) From {Text}
        If g IsNot Nothing Then
            For r As Integer = 0 To g.RowCount
                If g.Model.Rows(r).Hidden Then Continue For
                Dim cells As IEnumerable(Of String) = Enumerable.Range(1, g.ColCount).Where(Function(c) g.Model.ColWidths(c) > 0 AndAlso Not g.Cols.Hidden(c)).Select(Function(c) g(r, c).Text)
                If cells.Any(Function(t) t <> "") Then lines.Add(String.Join(vbTab, cells))
            Next
        End If
        Return String.Join(Environment.NewLine, lines)
    End Function

    ''' <summary>
    ''' E-mails the report: the e-mail dialog (DlgEmail) starts with the report's title as subject and
    ''' its text as body; Send hands what it gives back to the mail component (CSLMail).
    ''' </summary>
    Public Sub EMail()
        EMail(Me, New MailMessage With {.Subject = Text, .Body = GetReportText()})
    End Sub

    ''' <summary>E-mails draft as the report's E-mail does (DlgEmail over owner, then CSLMail); the main window's Email Log File uses it too.</summary>
    Public Shared Sub EMail(ByVal owner As IWin32Window, ByVal draft As MailMessage)
        Using dlg As New DlgEmail(draft)
            If dlg.ShowDialog(owner) <> DialogResult.OK Then Return
            Dim message As MailMessage = dlg.GetMailMessage()
            If message Is Nothing Then Return
            Dim mail As New CSLMail.CSLMailClass With {.MailTitle = message.Subject, .MailBody = message.Body,
                .MailToAddress = message.ToEmail & If(String.IsNullOrEmpty(message.CcEmail), "", "," & message.CcEmail)}
            mail.Send()
        End Using
    End Sub

    ''' <summary>Writes the confirmation letter of the ledger and period of the report's (day book) options and says where it is.</summary>
    Public Function GenerateConfirmationLetter() As String
        Return GenerateLetter(New ConfirmationLetter, "Confirmation Letter", "The ledger has no entries in the period.", Options)
    End Function

    ''' <summary>Writes the outstanding letter of the ledger of the (bills receivable) options and says where it is.</summary>
    Public Function GenerateOutstandingLetter(ByVal billsOptions As Object) As String
        Return GenerateLetter(New OutstandingLetter, "Outstanding Letter", "The ledger has no bills outstanding.", billsOptions)
    End Function

    ''' <summary>Writes letter over the options (or says there is nothing for it, noData) and says where it is.</summary>
    Private Function GenerateLetter(ByVal letter As BaseWordExport, ByVal caption As String, ByVal noData As String, ByVal letterOptions As Object) As String
        Using letter
            letter.Options = letterOptions
            letter.GenerateFile = True
            If Not letter.HasData Then
                MsgBox(noData, MsgBoxStyle.Information, caption)
                Return Nothing
            End If
            letter.Generate()
            MsgBox("The letter is saved as " & letter.GeneratedFileName & ".", MsgBoxStyle.Information, caption)
            Return letter.GeneratedFileName
        End Using
    End Function

    ''' <summary>
    ''' Filters the report: the filter dialog (DlgFilter) gives conditions on the active grid's
    ''' columns (by heading); the rows that do not meet them are hidden, the others shown.
    ''' </summary>
    Public Sub Filter()
        Dim g As GridControl = ActiveGrid
        If g Is Nothing Then Return
        Using dlg As New DlgFilter
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
            Dim heads As Integer() = Enumerable.Range(1, g.ColCount).ToArray()
            For r As Integer = 1 To g.RowCount
                Dim row As Integer = r
                g.Model.Rows(r).Hidden = Not dlg.Matches(Function(heading) heads.Where(Function(c) String.Equals(g(0, c).Text, heading, StringComparison.OrdinalIgnoreCase)).Select(Function(c) g(row, c).Text).FirstOrDefault())
            Next
            g.Refresh()
        End Using
    End Sub

    ''' <summary>Opens the report's options dialog for frm on the given tab with the report's options.</summary>
    Protected Sub ShowTabbedCustomize(ByVal frm As Form, ByVal eTab As eTabIndex, ByVal iUserTabIndex As Integer)
        ShowCustomize_Base(eTab, iUserTabIndex, Options)
    End Sub

    ''' <summary>
    ''' Opens the report's options dialog (found by name: DlgCR + the report's name without "frm",
    ''' else the dialog made for the options' type whose name is nearest the report's, else the base
    ''' dialog: period and title) on the
    ''' given tab with the report's options, and
    ''' rebuilds the report over the options it gives back when it closes with OK.
    ''' </summary>
    Protected Sub ShowCustomize_Base(ByVal eTab As eTabIndex, ByVal iUserTabIndex As Integer, ByVal displayOptions As Object, Optional ByRef selectControl As Object = Nothing)
        Dim dlgType As Type = Me.GetType().Assembly.GetType(Me.GetType().Namespace & ".DlgCR" & Me.GetType().Name.Substring(3), False, True)
        Dim report As String = Me.GetType().Name.Substring(3)
        If dlgType Is Nothing AndAlso displayOptions IsNot Nothing Then dlgType = Me.GetType().Assembly.GetTypes().Where(Function(t) GetType(BaseDlgReportCustomize).IsAssignableFrom(t) AndAlso t.GetConstructors().Any(Function(c) c.GetParameters().Length > 0 AndAlso c.GetParameters()(0).ParameterType Is displayOptions.GetType())).
            OrderByDescending(Function(t) Enumerable.Range(0, Math.Min(report.Length, t.Name.Length - 5)).TakeWhile(Function(i) Char.ToLower(report(i)) = Char.ToLower(t.Name(i + 5))).Count()).ThenBy(Function(t) t.Name).FirstOrDefault()
        Dim dlgObject As Object = Nothing
        If dlgType Is Nothing Then dlgObject = New BaseDlgReportCustomize(displayOptions, False, False, True, eTab, iUserTabIndex)
        For Each ctor As Reflection.ConstructorInfo In If(dlgObject Is Nothing, dlgType.GetConstructors(), New Reflection.ConstructorInfo() {})
            Dim ps As Reflection.ParameterInfo() = ctor.GetParameters()
            If ps.Length > 0 AndAlso displayOptions IsNot Nothing AndAlso ps(0).ParameterType.IsInstanceOfType(displayOptions) Then
                Dim args(ps.Length - 1) As Object
                args(0) = displayOptions
                For i As Integer = 1 To ps.Length - 1
                    args(i) = If(ps(i).IsOptional, ps(i).DefaultValue, Nothing)
                Next
                dlgObject = ctor.Invoke(args)
                Exit For
            End If
        Next
        If dlgObject Is Nothing Then dlgObject = If(dlgType.GetConstructor(Type.EmptyTypes) IsNot Nothing, Activator.CreateInstance(dlgType), New BaseDlgReportCustomize(displayOptions, False, False, True, eTab, iUserTabIndex))
        Using dlg As Form = CType(dlgObject, Form)
            Dim baseDlg As BaseDlgReportCustomize = TryCast(dlg, BaseDlgReportCustomize)
            If baseDlg IsNot Nothing Then
                baseDlg.m_rptAssociatedReport = Me
                baseDlg.prop = displayOptions
            End If
            Dim customize As IReportCustomizeDialog = TryCast(dlg, IReportCustomizeDialog)
            If customize IsNot Nothing Then customize.UpdateControls(displayOptions)
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                If customize IsNot Nothing Then
                    Try
                        customize.UpdateReportParameters()
                    Catch ex As BELMEVELException
                        MessageBox.Show(Me, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return
                    End Try
                    Dim changed As Object = customize.GetObjectToSerialize()
                    If changed IsNot Nothing Then CType(Me, IReportForm).SetParam(changed)
                End If
                CType(Me, IReportForm).UpdateReport()
            End If
        End Using
    End Sub


    ''' <summary>Shows the wait cursor while the report is being built, the default one after.</summary>
    Public Sub ShowWaitCursor(ByVal bShow As Boolean)
        Me.Cursor = If(bShow, Cursors.WaitCursor, Cursors.Default)
    End Sub

    ''' <summary>Puts the default cursor back once the report is built.</summary>
    Protected Sub EndWaitCursor()
        ShowWaitCursor(False)
    End Sub

    ''' <summary>Drill-down from the grid is allowed.</summary>
    Protected DrilldownEnable As Boolean = True
    ''' <summary>True only while the base drill-down runs for a column past the grid's last one.</summary>
    Protected enableDrillDown As Boolean
    ''' <summary>True while the window is being resized, so scroll handlers ignore the columns it moves.</summary>
    Protected eResizing As Boolean
    ''' <summary>True while the grid is being refilled, so scroll handlers ignore the columns it moves.</summary>
    Protected RefreshGrid As Boolean
    ''' <summary>True while the customize dialog is changing the grid.</summary>
    Protected GridCustomize As Boolean
    ''' <summary>The report was refreshed by the user (customize dialog) rather than by the program.</summary>
    Protected RefreshMan As Boolean
    ''' <summary>The title shown above merged (multi-company) reports; hidden for a single report.</summary>
    Protected WithEvents lblMergeTitle As New Label

    ''' <summary>The grid's right-click menu: Customize, Print Preview and Refresh.</summary>
    Protected Function CreateContextMenu() As ContextMenu
        Dim menu As New ContextMenu
        menu.MenuItems.Add("&Customize...", Sub(s, e) ShowCustomizeDlg(eTabIndex.Default, 0, Nothing))
        menu.MenuItems.Add("Print Pre&view", Sub(s, e) Preview())
        menu.MenuItems.Add("&E-mail...", Sub(s, e) EMail())
        menu.MenuItems.Add("&Filter...", Sub(s, e) Filter())
        If TypeOf Options Is ParamDayBook Then menu.MenuItems.Add("Confirmation &Letter", Sub(s, e) GenerateConfirmationLetter())
        ' A report that writes a letter of its own (CreateLetter) offers it.
        If Me.GetType().GetMethod("CreateLetter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).DeclaringType IsNot GetType(BaseReports) Then menu.MenuItems.Add("&Letter", Sub(s, e) CreateLetter())
        menu.MenuItems.Add("&Refresh", Sub(s, e) RefreshReport(Me))
        Return menu
    End Function

    ''' <summary>Opens the report's options dialog on the given tab.</summary>
    Protected Sub ShowCustomizeDlg(ByVal eTab As eTabIndex, ByVal iUserTabIndex As Integer, ByRef selectControl As Object)
        ShowCustomize_Base(eTab, iUserTabIndex, Options, selectControl)
    End Sub

    ''' <summary>Shows the report's options dialog; when it closes with OK, takes its choices (UpdateReportParameters) and refreshes the report.</summary>
    Protected Sub ShowCustomizeDialog(ByVal frm As Form, ByVal dlg As Form)
        If dlg.ShowDialog(frm) = DialogResult.OK Then
            If TypeOf dlg Is IReportCustomizeDialog Then CType(dlg, IReportCustomizeDialog).UpdateReportParameters()
            _isReportCustomized = True
            CType(frm, IReportForm).RefreshReport(frm)
        End If
    End Sub

    ''' <summary>Loads the report's data into its grid: the report is built again from its options.</summary>
    Protected Overridable Sub SetDataTable()
        UpdateReport()
    End Sub

    ''' <summary>Sets the window icon from the image library; no art ships, so the window keeps its own icon.</summary>
    Protected Sub SetFormIcon(ByVal frm As Form, ByVal imageName As String)
        frm.ShowIcon = True
    End Sub

    ''' <summary>The window's frame in the main window (its grip box is what border and caption add).</summary>
    Public ReadOnly Property DockPanel As ReportDockFrame
        Get
            Return New ReportDockFrame(Me)
        End Get
    End Property

    ''' <summary>Sets up the report's grids when the window loads: the common grid settings, then fitted to the window.</summary>
    Protected Sub CustomizeView()
        Dim grids As GridControl() = GetGrids()
        If grids IsNot Nothing Then
            For Each g As GridControl In grids
                If g IsNot Nothing Then ApplyGridSettings(g)
            Next
        End If
        ResizeCtrl()
    End Sub

    ''' <summary>Once the window has loaded, its grids without a right-click menu of their own get the report's (CreateContextMenu).</summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Dim grids As GridControl() = GetGrids()
        If grids Is Nothing Then Return
        For Each g As GridControl In grids
            If g IsNot Nothing AndAlso g.ContextMenu Is Nothing AndAlso g.ContextMenuStrip Is Nothing Then g.ContextMenu = CreateContextMenu()
        Next
    End Sub

    ''' <summary>A quantity with the given decimal places followed by its unit symbol, e.g. "12.50 Kg".</summary>
    Protected Shared Function GetFormattedValue(ByVal value As Decimal, ByVal decimalPlaces As Integer, ByVal symbol As String) As String
        Return (value.ToString("N" & decimalPlaces) & " " & symbol).TrimEnd()
    End Function

    ''' <summary>Fits the report's grids to the window.</summary>
    Protected Sub ResizeRepToFit()
        ResizeCtrl()
    End Sub

    ''' <summary>Widens the report's undocked grids to the right edge of their container.</summary>
    Protected Sub ResizeCtrl()
        Dim grids As GridControl() = GetGrids()
        If grids Is Nothing Then Return
        For Each g As GridControl In grids
            If g IsNot Nothing AndAlso g.Parent IsNot Nothing AndAlso g.Dock = DockStyle.None Then g.Width = Math.Max(0, g.Parent.ClientSize.Width - g.Left)
        Next
    End Sub

    ''' <summary>Keeps the grids inside the window after a load or resize.</summary>
    Protected Sub CheckSize()
        ResizeCtrl()
    End Sub

    ''' <summary>Drops the customize changes (filters, sort, tab) once they are shown.</summary>
    Protected Sub UndoReportCustomized(ByRef isCustomized As Boolean, ByVal changeItems As ArrayList, ByVal bReset As Boolean, ByVal frm As Form)
        If bReset Then changeItems.Clear()
        isCustomized = False
    End Sub

    ''' <summary>Applies the report's options to the window: its title.</summary>
    Protected Sub SetFormCustomizations(ByVal frm As Form, ByVal reportOptions As Object)
        If Not String.IsNullOrEmpty(ReportTitle) Then frm.Text = ReportTitle
    End Sub

    ''' <summary>Applies the options again when the report is left as it was.</summary>
    Protected Sub ResetFormCustomizations(ByVal frm As Form, ByVal reportOptions As Object)
        SetFormCustomizations(frm, reportOptions)
    End Sub

    ''' <summary>The report grids' common settings: one cell is selected at a time, Enter moves down.</summary>
    Protected Sub ApplyGridSettings(ByVal grid As GridControl)
        grid.Options.RangeSelection = False
        grid.Options.EnterKeyDirection = GridDirectionType.Down
    End Sub

    ''' <summary>Lets the user sort the grid's rows by a column with a click on its header.</summary>
    Protected Sub EnableGridSorting(ByVal grid As GridControl)
        AddHandler grid.CellClick, Sub(s As Object, e As GridCellClickEventArgs)
                                       If e.RowIndex = 0 AndAlso e.ColIndex > 0 Then SortGridByColumn(grid, e.ColIndex)
                                   End Sub
    End Sub

    Private Shared Sub SortGridByColumn(ByVal grid As GridControl, ByVal colIndex As Integer)
        Dim rows As New List(Of Object())
        For r As Integer = 1 To grid.RowCount
            Dim cells(grid.ColCount) As Object
            For c As Integer = 0 To grid.ColCount
                cells(c) = grid(r, c).CellValue
            Next
            rows.Add(cells)
        Next
        rows.Sort(Function(a, b) Comparer.Default.Compare(a(colIndex), b(colIndex)))
        For r As Integer = 1 To rows.Count
            For c As Integer = 0 To grid.ColCount
                grid(r, c).CellValue = rows(r - 1)(c)
            Next
        Next
    End Sub

    ''' <summary>The report's settings as XML, saved with a customized report.</summary>
    Protected Overridable Function GetXML() As String
        Return ""
    End Function

    Public Overridable Sub Reset()
    End Sub

    Protected Overridable Sub CreateLetter()
    End Sub

    Protected Overridable Sub ResizeGridForPrinting(ByVal sender As Object, ByVal e As ResizeGridEventArgs)
    End Sub

    ''' <summary>The report's grids, in the order they are printed, one after the other.</summary>
    Protected Function GetMultiGridControl() As GridControl()
        Dim grids As New List(Of GridControl)
        CollectGrids(Me, grids)
        Return grids.ToArray()
    End Function

    Private Shared Sub CollectGrids(ByVal parent As Control, ByVal grids As List(Of GridControl))
        For Each c As Control In parent.Controls
            If TypeOf c Is GridControl Then
                grids.Add(DirectCast(c, GridControl))
            Else
                CollectGrids(c, grids)
            End If
        Next
    End Sub

    ''' <summary>Whether each grid of GetMultiGridControl is merged with the one before it when printed.</summary>
    Protected Function GetMergeOrder() As Boolean()
        Dim grids As GridControl() = GetMultiGridControl()
        Dim order(grids.Length - 1) As Boolean
        For i As Integer = 1 To order.Length - 1
            order(i) = True
        Next
        Return order
    End Function

    ''' <summary>A file name in the user's documents folder for an export of this report.</summary>
    Protected Function GetGeneratedFormFileName(ByVal fileName As String) As String
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), fileName)
    End Function

#Region "IReportForm"
    Public Overridable Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        UpdateReport()
    End Sub

    Public Overridable Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return ReportTitle
    End Function

    Public Overridable Function GetDateRange() As String Implements IReportForm.GetDateRange
        Dim o As ReportOptionsBase = TryCast(Options, ReportOptionsBase)
        If o Is Nothing Then Return ""
        Return o.StartDate.ToString("dd-MMM-yyyy") & " to " & o.EndDate.ToString("dd-MMM-yyyy")
    End Function

    Public Overridable Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        Return GetMergeOrder()
    End Function

    Public Overridable Function GetGrids() As GridControl() Implements IReportForm.GetGrids
        Return GetMultiGridControl()
    End Function

    Public Overridable Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize
        ShowCustomize_Base(eTab, iUserTabIndex, Options, selectControl)
    End Sub

    Public Overridable Sub ResizeToFit() Implements IReportForm.ResizeToFit
    End Sub

    Public Overridable Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        Me.Options = Options
    End Sub

    Public Overridable Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
    End Sub

    Public Overridable Sub UpdateReport() Implements IReportForm.UpdateReport
    End Sub
#End Region
End Class
