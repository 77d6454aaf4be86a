' Maintains employee master records on a data-entry screen. The base class binds the personal,
' payment and work fields to a shared master panel, and a grid on the class tab holds the
' employee's class history: class, apply-from date, basic salary and a hidden detail ID. On load
' the screen creates its employee and class-detail views and builds the grid. It registers
' SaveData, DeleteData and GridLoad with the master panel as callbacks, then starts a new record.
' Saving writes the employee first and the grid rows under the same ID second; deleting is refused
' while loans, linked records or attendance exist. Cell checks keep consecutive classes different
' and apply-from dates strictly rising.
Option Strict Off
Option Explicit On

Imports BELMEVEL
Imports BELMEVEL.Payroll.Cache
Imports BELMEVEL.Payroll.Cache.DMLCache
Imports BELMEVEL.Payroll.Cache.DMLCache.TableName
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls

Partial Friend Class frmEmployeeMaster : Inherits MasterBaseNew : Implements IDataEntry, IWindowID
    Implements IMultiUserSecurity

    ''' <summary>
    ''' Employee data access, created in the load handler. The delete checks, duplicate checks and
    ''' saves all go through it, so they find it empty if they run before the form has loaded.
    ''' </summary>
    Private view As IEmployeeView
    Private emp As IEmployee
    ''' <summary>
    ''' Reads and writes the class-history rows shown in classGrid, keyed by the employee ID in
    ''' m_pnlMaster.DataID; also created on load.
    ''' </summary>
    Private classDtlsView As IEmployeeClassDetailsView
    Private coll As LookUpColumnInfoCollection

    ''' <summary>
    ''' Column positions in classGrid, counted from 1: ClassName 1, ApplyFrom 2, BasicSalary 3,
    ''' EmpClassDtlID 4, matching the four columns set up on load.
    ''' </summary>
    Private Enum ECol
        ClassName = 1
        ApplyFrom
        BasicSalary
        EmpClassDtlID
    End Enum

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        ' Looks this form up in the main tab host and returns that window's name as its ID.
        Return Me.tabMain.Windows(Me).Name
    End Function

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry
        MyBase.CancelEntry()
    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
        MyBase.CreateNew()
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' The checks run in this order, and the first one that finds linked data shows its message
        ' and stops. Only when loans, other relationships and attendance are all absent is
        ' anything removed.
        If IsLoanTaken(m_pnlMaster.DataID) Then
            MessageBox.Show("This Employee Can not be Deleted. This employee has taken Loan.", "Problem", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Common.IsExistsRelationship(TableName.employeeTable, m_pnlMaster.DataID) = True Then
            MessageBox.Show("Cannot delete record because of existing relationship (Employee was attending School Attendance)", "Exists Child Table Reference", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf IsAttendanceMarked(m_pnlMaster.DataID) Then
            MessageBox.Show("This Employee Can not be Deleted. Attendance is already marked for this Employee in some days.", "Problem", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' DeleteData removes this screen's own rows first: the base delete then starts a new
            ' record, which clears the record's ID.
            DeleteData()
            MyBase.DeleteEntry()
        End If
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview
    End Sub

    Public Function Save() As Boolean Implements IDataEntry.Save
        ' SaveData is the routine AddNavigationControls registers with the master panel as the
        ' save callback.
        Return MyBase.m_SaveData()
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs

    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData

    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged
    End Sub

    Private WithEvents txtDummy1 As New Landevel.UI.XpTextBox
    Private WithEvents txtDummy2 As New Landevel.UI.XpTextBox
    Private WithEvents txtDummy3 As New Landevel.UI.XpTextBox

    Private Sub AddNavigationControls()
        ' Registers this form's save, delete and grid-reload routines with the master panel, then
        ' passes the top panel and the tab control to the same panel with Bar1.
        Common.SetMasterMapping(Me, classGrid.Grid, AddressOf SaveData, AddressOf DeleteData, AddressOf GridLoad, Bar1)
        Common.SetControlMapping(Me, Panel1, m_pnlMaster, Bar1)
        Common.SetControlMapping(Me, XtraTabControl1, m_pnlMaster, Bar1)

        'Validations for form on leaving the control
        'These dummy controls are added just to validate the last control of this form for which user has provided the entry.
        txtDummy1.TabIndex = Me.TxtEmpNo.TabIndex + 1
        ' Placed far off screen so it can take focus without being seen. Tabbing out of the
        ' employee number lands here, and that makes the employee number's Validating run.
        txtDummy1.Location = New Point(-500, -500)
        txtDummy1.Name = "txtDummy1"
        txtDummy1.Enabled = True
        txtDummy1.Visible = True
        txtDummy1.BringToFront()
        Me.Controls.Add(txtDummy1)
        AddHandler txtDummy1.GotFocus, AddressOf txtDummy_GotFocus

        ' The second dummy is added only when the grid has more than three columns and at least
        ' one row, because its tab index is taken from the basic-salary cell of the last row,
        ' which an empty grid does not have.
        If classGrid.Grid IsNot Nothing AndAlso classGrid.Grid.ColCount > 3 AndAlso _
                classGrid.Grid.RowCount > 0 Then
            txtDummy2.TabIndex = classGrid.Grid.Col("BasicSalary").RowData(classGrid.Grid.RowCount).TabIndex + 1
            txtDummy2.Location = New Point(-500, -500)
            txtDummy2.Name = "txtDummy2"
            txtDummy2.Enabled = True
            txtDummy2.Visible = True
            txtDummy2.BringToFront()
            Me.Controls.Add(txtDummy2)
            AddHandler txtDummy2.GotFocus, AddressOf txtDummy_GotFocus
        End If
        txtDummy3.TabIndex = Me.txtRemark.TabIndex + 1
        txtDummy3.Location = New Point(-500, -500)
        txtDummy3.Name = "txtDummy3"
        txtDummy3.Enabled = True
        txtDummy3.Visible = True
        ' SetBounds sets position as well as size, so this dummy ends up at 154,46 rather than at
        ' the off-screen point given above.
        txtDummy3.SetBounds(154, 46, 31, 18)
        txtDummy3.BringToFront()
        Me.Controls.Add(txtDummy3)
        AddHandler txtDummy3.GotFocus, AddressOf txtDummy_GotFocus
    End Sub

    Private Sub ChangeTab()
    End Sub


    ''' <summary>
    ''' Empties the dropdowns: lookup combos lose their data source and plain combos lose their
    ''' items. FillCombo then refills the lookup combos together with weekly-off and category.
    ''' </summary>
    Private Sub EmptyFill()
        cmbDesignation.LookUpView.Grid.DataSource = Nothing
        cmbDept.LookUpView.Grid.DataSource = Nothing
        cmbGrade.LookUpView.Grid.DataSource = Nothing
        cmbLocation.LookUpView.Grid.DataSource = Nothing

        cmbBloodGroup.Items.Clear()

        cmbGender.Items.Clear()
        cmbMaritalStatus.Items.Clear()

        cmbPayment.Items.Clear()

        cmbPayMode.Items.Clear()

        cmbWorkStatus.Items.Clear()
    End Sub

    Private Sub FillCombo()
        FillAllOtherCombos()
    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        'Call for Filling Category ComboBox
        FillCategory()

        MyBase.cmbUnderView_SelectedIndexChanged(eventSender, eventArgs)
        EmptyFill()
        FillCombo()

        'Validations for form on leaving the control
        Common.DropDown(Me.cmbCategory, True)
        Common.DropDown(Me.cmbDept)
        Common.DropDown(Me.cmbDesignation, True)
        Common.DropDown(Me.cmbGrade)
        Common.DropDown(Me.cmbLocation)
    End Sub

    Private Sub RetrieveData()
        ' Hands MapEmployeeClassRelation to the shared retrieval, so that retrieval also reloads
        ' the class grid and sets its rows' edit rights.
        Common.RetrieveData(Me, AddressOf MapEmployeeClassRelation)
    End Sub

    ' Validations while deleting a record

    Private Function IsLoanTaken(ByVal empID As Integer) As Boolean
        ' Asks the employee view whether any loan-register row has this employee ID. A single loan
        ' is enough to block deletion.
        Dim selectcond As New SQLCondition
        selectcond.Add("EmpID", SQLOperator.Equal, empID)
        Return view.Exists("$$$SELECT LoanNo FROM tblLoanRegister_T", selectcond)
    End Function

    Private Function IsAttendanceMarked(ByVal empID As Integer) As Boolean
        ' Runs the same test against the attendance view, so any marked day for the employee
        ' blocks deletion.
        Dim selectcond As New SQLCondition
        selectcond.Add("EmpID", SQLOperator.Equal, empID)
        Return view.Exists(TableName.AttendanceView, selectcond)
    End Function

    Private Sub DeleteData()
        ' Class-history rows are removed first, so no detail row is left for a removed employee.
        ' The employee itself is then deleted by the same ID.
        Me.classDtlsView.DeleteByEmployeeID(m_pnlMaster.DataID)

        view.Delete(CInt(m_pnlMaster.DataID))
    End Sub

    Private Function SaveData() As Boolean
        ' 1. Check duplicate value: another employee of the same name and number
        m_pnlMaster.DataIDExists = view.Exists(txtFirst.Text.Trim(), TxtEmpNo.Text.Trim(), SQLOperator.And_Op, m_pnlMaster.DataID)
        If m_pnlMaster.DataIDExists = False Then
            ' 2. save data
            If view.Save(CInt(m_pnlMaster.DataID)) = True Then

                ' Grid rows are saved under the same ID only after the employee row itself has
                ' saved. If the employee save fails, the class rows are untouched and the function
                ' returns False.
                Me.classDtlsView.SaveData(classGrid.Grid, CInt(m_pnlMaster.DataID))

                ' 3. Show Message
                MessageBox.Show(ResString.Item("SaveData"), ResString.Item("SaveCaption"), MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' The next suggested code is the saved ID plus one; for example, DataID 41 gives
                ' NewCode "42".
                Me.m_pnlMaster.NewCode = CStr(CInt(m_pnlMaster.DataID) + 1)
                ' 4. Fill Grid
                GridLoad()

                ' 5. Save successful
                Return True
            End If
        Else
            ' Shows the shared duplicate message. Nothing is written, and the function falls
            ' through to return False.
            Common.dupMessage()
        End If

        ' Return false if the saving is unsuccessful
        Return False
    End Function

    ''' <summary>
    ''' Copies the current employee into another one. An empty name returns False at once. A name or
    ''' a number already in use (joined with OR here, stricter than SaveData) shows a message and
    ''' returns False.
    ''' </summary>
    Private Function SaveAsData(ByVal newName As String, ByVal newEmpNo As String) As Boolean
        If newName = String.Empty Then
            Return False
        Else
            Dim empID As Integer
            If view.Exists(newName, newEmpNo, SQLOperator.OR_Op) = True Then
                MessageBox.Show(ResString.Item("ItemAlreadyExists"), ResString.Item("DuplicateCaption"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' The target ID is looked up by first name, and SaveAsEmployee copies from the
                ' current DataID into it. On success the new code becomes the current ID and the
                ' grid reloads.
                empID = view.GetID(newName, TableName.EmployeeTableField.empFirst)

                If view.SaveAsEmployee(empID, m_pnlMaster.DataID) = True Then
                    m_pnlMaster.NewCode = m_pnlMaster.DataID
                    GridLoad()
                    Return True
                Else
                    Return False
                End If
            End If
        End If

        Return False
    End Function

    Private Sub MapEmployeeClassRelation()
        ' Loads the employee's class rows into the grid before the loop below sets which cells of
        ' each row may be edited.
        Me.classDtlsView.FillEmpClassInfoByEmployeeID(m_pnlMaster.DataID)

        ' The loop counter starts at 0 but grid rows start at 1, hence I + 1: with three rows the
        ' lost-focus rule runs for rows 1, 2 and 3.
        For I As Integer = 0 To classGrid.Grid.RowCount - 1
            Me.ClassGrid_ValidateCellOnLostFocus(I + 1, CInt(ECol.ApplyFrom), classGrid.Grid(I + 1, CInt(ECol.ApplyFrom)).Value, 0)
        Next
    End Sub

    Private Sub FormatClassGrid(ByVal rowindex As Integer)
        With classGrid.Grid
            ' Column 3 is BasicSalary, so only that cell of the given row gets the numeric format.
            ' The date type is set for the whole ApplyFrom column. The load handler calls this for
            ' row 1.
            Common.TextFormatting(.Item(rowindex, 3), Common.TextFormats.Numeric)
            .Col(ECol.ApplyFrom).ColumnType = GridColumnType.EpDateTime
        End With
    End Sub

    ''' <summary>
    ''' Returns True when the cell is rejected, after showing a message and cancelling the edit, and
    ''' False when the cell is acceptable. Row 1 has no previous row, so the class and date checks
    ''' are skipped there. The salary limit applies to every row.
    ''' </summary>
    Private Function ValidateClassGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) As Boolean
        Dim rowApplyFrom As Object
        Dim previousApplyFrom As Object

        Select Case colIndex

            Case CInt(ECol.ClassName)
                If rowIndex <> 1 Then
                    'Check duplication of class with the previous row
                    Dim previousRowItems(classGrid.Grid.ColCount - 1) As Object
                    Dim rowItems(classGrid.Grid.ColCount - 1) As Object
                    classGrid.Grid.GetRowItems(rowIndex - 1, previousRowItems)
                    classGrid.Grid.GetRowItems(rowIndex, rowItems)

                    ' Only the row just above is compared, so a class may come back when another
                    ' class sits between its two uses: A, B, A passes, while A, A fails.
                    If classGrid.Grid(rowIndex - 1, colIndex).Value = classGrid.Grid(rowIndex, colIndex).Value Then
                        MessageBox.Show("Class cannot be designated twice.", "Problem", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        classGrid.Grid.CancelEdit()
                        Return True
                    End If

                    'Check date sequence
                    rowApplyFrom = classGrid.Grid(rowIndex, EmployeeClassDetailsField.ApplyFrom.ToString).Value

                    previousApplyFrom = classGrid.Grid(rowIndex - 1, EmployeeClassDetailsField.ApplyFrom.ToString).Value

                    ' Dates must rise strictly. A row whose apply-from is the same day as the
                    ' previous row's is rejected, just like an earlier day.
                    If CDate(rowApplyFrom) <= CDate(previousApplyFrom) Then
                        MessageBox.Show(ResString.GetString("DateSeq") & vbCr & "Row No. " & classGrid.Grid.Row & " must be greater than its previous row No.", "Problem", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        classGrid.Grid.CancelEdit()
                        Return True
                    End If
                End If

            ' The date order is checked here as well as under ClassName, because editing either
            ' the class or the date can break it.
            Case CInt(ECol.ApplyFrom)
                If rowIndex <> 1 Then
                    rowApplyFrom = classGrid.Grid(rowIndex, EmployeeClassDetailsField.ApplyFrom.ToString).Value

                    previousApplyFrom = classGrid.Grid(rowIndex - 1, EmployeeClassDetailsField.ApplyFrom.ToString).Value

                    If (CDate(rowApplyFrom) <= CDate(previousApplyFrom)) Then
                        MessageBox.Show(ResString.GetString("DateSeq") & vbCr & "Row No. " & classGrid.Grid.Row & " must be greater than its previous row No.", "Problem", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        classGrid.Grid.CancelEdit()
                        Return True
                    End If
                End If

            Case CInt(ECol.BasicSalary)
                ' The limit is TextFormatInfo.TextFormatInfoValue converted to Double. A salary
                ' exactly equal to it is accepted.
                If classGrid.Grid.Item(rowIndex, colIndex).Value > CDbl(TextFormatInfo.TextFormatInfoValue) Then
                    MessageBox.Show("Basic Salary value cannot be more than " & TextFormatInfo.TextFormatInfoValue, "Range Exceeded", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    classGrid.Grid.CancelEdit()
                    Return True
                End If
        End Select

        Return False
    End Function

    ''' <summary>
    ''' After the base has saved the master record, the class rows for that ID are deleted and
    ''' rewritten from the grid, so the grid's current contents replace whatever was stored.
    ''' Deleting first keeps rows from being written twice.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
        MyBase.AfterMasterSave2(e)

        Me.classDtlsView.DeleteByEmployeeID(e.ID)
        Me.classDtlsView.SaveData(classGrid.Grid, e.ID)
    End Sub

    ''' <summary>
    ''' Refills the weekly-off, category, department, designation, grade and location lists from
    ''' internal data. Each Fill method can also be called on its own.
    ''' </summary>
    Private Sub FillAllOtherCombos()
        FillWeeklyOff()
        FillCategory()
        FillDepartment()
        FillDesignation()
        FillGrade()
        FillLocation()
    End Sub

    Private Sub FillWeeklyOff()
        ' The weekly-off list gets only the DayName column and False as its third flag. The other
        ' lookups also pass an ID column and True.
        Me.cmbWOName.FillFromInternalData(TableName.WeeklyOffTable, True, False, WeeklyOffTableField.DayName.ToString)
    End Sub

    Private Sub FillCategory()
        Me.cmbCategory.FillFromInternalData(TableName.CategoryTable, True, True, CategoryTableField.Category.ToString, CategoryTableField.CategoryID.ToString)
    End Sub

    Private Sub FillDepartment()
        Me.cmbDept.FillFromInternalData(TableName.DepartmentTable, True, True, DepartmentTableField.Department.ToString, DepartmentTableField.DeptID.ToString)
    End Sub

    Private Sub FillDesignation()
        Me.cmbDesignation.FillFromInternalData(TableName.DesignationTable, True, True, DesignationTableField.Designation.ToString, DesignationTableField.DesignationID.ToString)
    End Sub

    Private Sub FillGrade()
        Me.cmbGrade.FillFromInternalData(TableName.GradeTable, True, True, GradeTableField.Grade.ToString, GradeTableField.GradeID.ToString)
    End Sub

    Private Sub FillLocation()
        Me.cmbLocation.FillFromInternalData(TableName.LocationTable, True, True, LocationTableField.Location.ToString, LocationTableField.LocationID.ToString)
    End Sub

    Private Sub GridLoad()
        ' Reloads the class grid for the current employee. It is registered as the grid-load
        ' callback and also called after each save.
        classDtlsView.FillEmpClassInfoByEmployeeID(Me.m_pnlMaster.DataID)
    End Sub

    Private Sub frmEmp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The navigation and dummy controls are set up before the views exist. The grid handlers
        ' are attached before the grid's columns are configured.
        Me.AddNavigationControls()

        ' Both views have to be ready before any delete, save or grid event runs, because those
        ' paths use them directly.
        view = ComponentFactory.CreateView(ViewType.EmployeeView)
        emp = ComponentFactory.CreateEmployee

        classDtlsView = ComponentFactory.CreateView(ViewType.EmployeeClassDetailsView)

        AddHandler classGrid.KeyDown, AddressOf ClassGrid_KeyDown
        AddHandler classGrid.ValidateCell, AddressOf ClassGrid_ValidateCell
        AddHandler classGrid.ValidateCellOnLostFocus, AddressOf ClassGrid_ValidateCellOnLostFocus

        With classGrid.Grid
            ' Called both before and after the columns are set up, so the last-column fill is
            ' applied to the final layout.
            MarkLastColumnFill(classGrid.Grid)
            .LockControls()
            .ColCount = 4
            .Col(ECol.ClassName).ColWidth = 180
            .Col(ECol.ClassName).ColumnType = GridColumnType.Data
            .Col(ECol.ClassName).Heading = "Class Name"

            .Col(ECol.ApplyFrom).ColWidth = 130
            .Col(ECol.ApplyFrom).ColumnType = GridColumnType.EpDateTime
            .Col(ECol.ApplyFrom).Heading = "Apply From"

            .Col(ECol.BasicSalary).ColWidth = 100
            .Col(ECol.BasicSalary).ColumnType = GridColumnType.Data
            .Col(ECol.BasicSalary).Heading = "Basic Salary"

            ' The detail ID column is kept but hidden with zero width. Each row still carries its
            ' stored record ID, which ClassGrid_ValidateCellOnLostFocus reads for the relationship
            ' check.
            .Col(ECol.EmpClassDtlID).ColWidth = 0
            .Col(ECol.EmpClassDtlID).Visible = False
            .Col(ECol.EmpClassDtlID).ColumnType = GridColumnType.Data

            ' The whole ApplyFrom column is set not editable. ClassGrid_ValidateCellOnLostFocus
            ' later sets edit rights cell by cell for existing rows.
            .SetColEditable(ECol.ApplyFrom, False)

            'Column for ClassID
            Dim t As TextFormatInfo = Nothing
            .Item(0, ECol.ClassName).Value = "1"

            ' The class picker takes its rows from the class view sorted by Code, has the caption
            ' Select Class and is 30 percent wide. AddLookUpColumn ties it to the class, detail-ID
            ' and apply-from columns.
            Dim classColAttr As New ColumnAttributes
            classColAttr.CaptionText = "Select Class"
            classColAttr.WidthPercentage = 30
            classColAttr.ColToBeFilled = ECol.ClassName
            classColAttr.SortOrder = "Code"
            classColAttr.FillDataFromView = ComponentFactory.CreateView(ViewType.ClassView)
            .AddLookUpColumn(ECol.ClassName, ECol.EmpClassDtlID, ECol.ApplyFrom, ECol.ApplyFrom, t, classColAttr)

            ' Basic salary cells are displayed through the amount formatter.
            .SetCustomFormatColumn(ECol.BasicSalary, New AmountFormatter)

            MarkLastColumnFill(classGrid.Grid)

            FormatClassGrid(1)
        End With
        ' When the panel's DataIDExists flag is False, the joining-date control runs its own
        ' validation before the new record starts.
        If m_pnlMaster.DataIDExists = False Then
            Me.dtJoiningDate.Validate()
            ' It is taken as entered (the day shown), unlike the other dates, which stay empty
            ' unless chosen.
            Me.dtJoiningDate.IsDirty = True
        End If
        ' The screen starts on a new employee, its lists filled as choosing a view fills them.
        CreateNew()
        cmbUnderView_SelectedIndexChanged(cmbUnderView, EventArgs.Empty)
    End Sub

    Private Sub txtDummy_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Returns at once. Receiving focus is all the dummies are for, because that is what makes
        ' the previous control validate.
        Exit Sub
    End Sub

    Private Sub ClassGrid_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        Try
            ' The grid-level checks in ValidateClassGrid come first. Only a cell that passes them
            ' gets the class-specific handling, and a rejected cell sets Cancel for the grid.
            If ValidateClassGrid(rowIndex, colIndex, value, ID) = False Then
                Select Case colIndex
                    Case CInt(ECol.ClassName)

                        Dim empID As Integer

                        ' Calls the employee view's Exists with cells 2 and 0 of the row,
                        ' AND-joined, along with the current employee ID. On a match cells 1 to 3
                        ' are cleared, the edit is cancelled and Cancel is set.
                        If View.Exists(CStr(classGrid.Grid.Item(rowIndex, 2).Value), classGrid.Grid.Item(rowIndex, 0).Value, SQLOperator.And_Op, Me.m_pnlMaster.DataID, FirstFromCaption:="Employee Name", SecondFromCaption:="Employee No.") Then
                            classGrid.Grid.Item(rowIndex, 1).Value = String.Empty
                            classGrid.Grid.Item(rowIndex, 2).Value = String.Empty
                            classGrid.Grid.Item(rowIndex, 3).Value = String.Empty
                            classGrid.Grid.CancelEdit()
                            Cancel = True
                            Exit Sub
                        End If

                        Dim t As TextFormatInfo = Nothing

                        ' Stores the Tag of cell 0 as the row's detail ID. SetRowData takes a row
                        ' counted from 0, hence rowIndex - 1: grid row 1 is data row 0.
                        Common.SetRowData(classGrid.Grid, rowIndex - 1, EmployeeFields.EmpClassDtlID.ToString, (classGrid.Grid.Item(rowIndex, 0).Tag), t)

                        ' In add mode cell 1 is filled for every row: row 1 from the joining date,
                        ' and each later row by copying the previous row's cell 1. In edit mode
                        ' only row 1 is set from the joining date, and it is then locked
                        ' read-only.
                        If Me.IsAddMode Then
                            If rowIndex = 1 Then
                                classGrid.Grid.Item(rowIndex, 1).Value = dtJoiningDate.Value
                            Else
                                classGrid.Grid.Item(rowIndex, 1).Value = GridExtensions.GetFirstCellValue(classGrid.Grid, rowIndex - 1, 1)
                            End If
                        Else
                            If rowIndex = 1 Then
                                classGrid.Grid.Item(rowIndex, 1).Value = dtJoiningDate.Value
                                classGrid.Grid.Item(rowIndex, 1).EditCode = EditCodes.ReadOnly
                            End If
                        End If


                End Select


            Else
                Cancel = True
            End If
        Finally
        End Try
    End Sub

    Private Sub ClassGrid_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
        ' Rows jo respective master ke liye use kiye gayen hai unko readonly banana hai
        ' Check if the row has Exsiting relations to any child table
        If rowIndex < Me.classGrid.Grid.NewRow Then
            ' The hidden detail ID in column 4 is checked for child references. A referenced row
            ' has columns 1 to ColCount - 1 (1 to 3 with four columns) locked.
            If Common.IsExistsRelationship(TableName.EmployeeClassDetailsTable, CInt(Me.classGrid.Grid.Item(rowIndex, CInt(ECol.EmpClassDtlID)).Value)) Then
                For clmIndex As Integer = 1 To classGrid.Grid.ColCount - 1
                    classGrid.Grid.Item(rowIndex, clmIndex).EditCode = EditCodes.ReadOnly
                Next
            Else
                For clmIndex As Integer = 1 To classGrid.Grid.ColCount - 1
                    ' Rows without references become editable, except that in edit mode the
                    ' ApplyFrom cell stays read-only.
                    If Me.IsEditMode = True AndAlso (clmIndex = CInt(ECol.ApplyFrom)) Then
                        classGrid.Grid.Item(rowIndex, clmIndex).EditCode = EditCodes.ReadOnly
                    Else
                        classGrid.Grid.Item(rowIndex, clmIndex).EditCode = EditCodes.Editable
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub ClassGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Tells the master panel which control changed, the same call the lookup combos make on
        ' KeyDown.
        MyBase.m_pnlMaster.WhichControlChanged(sender)
    End Sub

    Private Sub dtJoiningDate_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtJoiningDate.EnabledChanged
    End Sub

    Private Sub CmbPayment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPayment.SelectedIndexChanged

        ' Finds the selected item by its text. The weekly-off label and combo are disabled when
        ' its ItemData is Cash and enabled for any other mode. The text has to match an item,
        ' because IndexOf returns -1 otherwise.
        lblWOName.Enabled = Not (CType(cmbPayment.Properties.Items.Item(cmbPayment.Properties.Items.IndexOf(cmbPayment.Text)), Landevel.UI.XpComboItem).ItemData = eModeOfPayment.Cash)
        cmbWOName.Enabled = Not (CType(cmbPayment.Properties.Items.Item(cmbPayment.Properties.Items.IndexOf(cmbPayment.Text)), Landevel.UI.XpComboItem).ItemData = eModeOfPayment.Cash)

    End Sub

    Private Sub cmbWorkStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbWorkStatus.SelectedIndexChanged
        ' Retired enables only the retire date and Left enables only the left date. Any other
        ' status disables both.
        If cmbWorkStatus.SelectedValue = eWorkStatus.Retired Then
            dtRetireDate.Enabled = True
            lblRetireDate.Enabled = True
            dtLeftDate.Enabled = False
            lblLeftDate.Enabled = False
        ElseIf cmbWorkStatus.SelectedValue = eWorkStatus.Left Then
            dtLeftDate.Enabled = True
            lblLeftDate.Enabled = True
            dtRetireDate.Enabled = False
            lblRetireDate.Enabled = False
        Else
            dtRetireDate.Enabled = False
            lblRetireDate.Enabled = False
            dtLeftDate.Enabled = False
            lblLeftDate.Enabled = False
        End If
    End Sub

    Private Sub ChkConfirm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The confirm date can be edited only while the confirm box is ticked.
        dtConfirmDate.Enabled = chkConfirm.Checked
    End Sub

    Private Sub XtraTabControl1_SelectedPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        ' The class grid and its first-row navigator are active only while the class tab is shown,
        ' so the grid cannot be edited or navigated from other tabs.
        If XtraTabControl1.SelectedTabPage Is TabClassInfo Then
            classGrid.Grid.FirstRowNavigatorVisibility = True
            classGrid.Grid.Enabled = True
        Else
            classGrid.Grid.FirstRowNavigatorVisibility = False
            classGrid.Grid.Enabled = False
        End If
    End Sub

    Private Sub txtFirst_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFirst.Validating
        ' Each Validating handler follows this pattern: a base helper fills a local Cancel flag,
        ' and the flag is copied to e.Cancel, which keeps focus on the control while its value is
        ' rejected.
        Dim Cancel As Boolean
        MyBase.MstValidate(sender, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub TxtChildren_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtChildren.Validating
        Dim cancel As Boolean
        MyBase.AEIPageTextValidate(txtChildren, Label14, cancel)
        e.Cancel = cancel
    End Sub

    Private Sub dtJoiningDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtJoiningDate.Validating
        Dim Cancel As Boolean
        ' The control's own date value is passed as the last argument. The left, retire and
        ' contract-end dates make the same call.
        Common.DateValidation(Me, sender, Cancel, False, Nothing, , , Me.dtJoiningDate.DateValue)
        e.Cancel = Cancel
    End Sub

    Private Sub dtLeftDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtLeftDate.Validating
        Dim Cancel As Boolean
        Common.DateValidation(Me, sender, Cancel, False, Nothing, , , Me.dtLeftDate.DateValue)
        e.Cancel = Cancel
    End Sub

    Private Sub dtRetireDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtRetireDate.Validating
        Dim Cancel As Boolean
        Common.DateValidation(Me, sender, Cancel, False, Nothing, , , Me.dtRetireDate.DateValue)
        e.Cancel = Cancel
    End Sub

    Private Sub dtContractEndDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtContractEndDate.Validating
        Dim Cancel As Boolean
        Common.DateValidation(Me, sender, Cancel, False, Nothing, , , Me.dtContractEndDate.DateValue)
        e.Cancel = Cancel
    End Sub

    Private Sub cmbBloodGroup_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbBloodGroup.Validating
        Dim Cancel As Boolean
        MyBase.GetPageComboValidate(sender, Label20, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub cmbCategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCategory.KeyDown
        MyBase.m_pnlMaster.WhichControlChanged(sender)
    End Sub

    Private Sub cmbCategory_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbCategory.Validating
        Dim Cancel As Boolean
        MyBase.GetPageComboValidate(sender, lblCategory, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub cmbDept_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDept.KeyDown
        MyBase.m_pnlMaster.WhichControlChanged(sender)
    End Sub

    Private Sub cmbDept_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbDept.Validating
        Dim Cancel As Boolean
        MyBase.GetPageComboValidate(sender, lblDept, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub cmbDesignation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDesignation.KeyDown
        MyBase.m_pnlMaster.WhichControlChanged(sender)
    End Sub

    Private Sub cmbDesignation_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbDesignation.Validating
        Dim Cancel As Boolean
        MyBase.GetPageComboValidate(sender, lblDesig, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub cmbGender_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbGender.Validating
        Dim Cancel As Boolean
        ' Called without MyBase, but it is the same inherited helper the other combos use.
        GetPageComboValidate(sender, Label6, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub cmbGrade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbGrade.KeyDown
        MyBase.m_pnlMaster.WhichControlChanged(sender)
    End Sub

    Private Sub cmbGrade_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbGrade.Validating
        Dim Cancel As Boolean
        MyBase.GetPageComboValidate(sender, lblGrade, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub cmbLocation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLocation.KeyDown
        MyBase.m_pnlMaster.WhichControlChanged(sender)
    End Sub

    Private Sub cmbLocation_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbLocation.Validating
        Dim Cancel As Boolean
        MyBase.GetPageComboValidate(sender, lblLocation, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub cmbMaritalStatus_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbMaritalStatus.Validating
        Dim Cancel As Boolean
        MyBase.GetPageComboValidate(sender, Label22, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub cmbPayment_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbPayment.Validating
        Dim Cancel As Boolean
        MyBase.GetPageComboValidate(sender, lblPayment, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub cmbPayMode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbPayMode.Validating
        Dim Cancel As Boolean
        MyBase.GetPageComboValidate(sender, Label20, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub cmbWOName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbWOName.KeyDown
        MyBase.m_pnlMaster.WhichControlChanged(sender)
    End Sub

    Private Sub cmbWOName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbWOName.Validating
        Dim Cancel As Boolean
        MyBase.GetPageComboValidate(sender, lblWOName, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub cmbWorkStatus_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbWorkStatus.Validating
        Dim Cancel As Boolean
        MyBase.GetPageComboValidate(sender, Label23, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub dtBirthDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtBirthDate.Validating
        Dim Cancel As Boolean
        ' The birth, contract-start, passport and visa dates use the shorter DateValidation call,
        ' which has no reference date.
        MyBase.DateValidation(Me, sender, Cancel, False)
        e.Cancel = Cancel
    End Sub

    Private Sub dtConfirmDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtConfirmDate.Validating
        Dim Cancel As Boolean
        ' Before validating, the joining date's enabled state is set from the confirm box. The
        ' confirm date is then checked with the joining date as its reference value.
        dtJoiningDate.Enabled = chkConfirm.Checked
        MyBase.DateValidation(Me, sender, Cancel, False, Nothing, , , Me.dtJoiningDate.DateValue)
        e.Cancel = Cancel
    End Sub

    Private Sub dtContractStartDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtContractStartDate.Validating
        Dim Cancel As Boolean
        MyBase.DateValidation(Me, sender, Cancel, False)
        e.Cancel = Cancel
    End Sub

    Private Sub dtPassportExpiryDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtPassportExpiryDate.Validating
        Dim Cancel As Boolean
        MyBase.DateValidation(Me, sender, Cancel, False)
        e.Cancel = Cancel
    End Sub

    Private Sub dtVisaExpiryDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtVisaExpiryDate.Validating
        Dim Cancel As Boolean
        MyBase.DateValidation(Me, sender, Cancel, False)
        e.Cancel = Cancel
    End Sub

    Private Sub PictureEdit1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PictureEdit1.Validating
        Dim Cancel As Boolean
        ' The photo box goes through the same helper as the dropdowns, with Label26.
        GetPageComboValidate(sender, Label26, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub txtAccountNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAccountNo.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageTextValidate(txtAccountNo, Label3, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub txtAddress_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAddress.Validating
        Dim Cancel As Boolean
        ' Addresses and remarks are multi-line, so they use the memo variant of the text check.
        MyBase.AEIPageMemoValidate(txtAddress, Label3, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub txtBankName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBankName.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageTextValidate(txtBankName, Label3, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub txtBranch_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBranch.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageTextValidate(txtBranch, Label3, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub TxtCountryOfIssue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtCountryOfIssue.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageTextValidate(TxtCountryOfIssue, Label13, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub TxtEmailID_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtEmailID.Validating
        Dim Cancel As Boolean

        ' The email field uses its own helper with an extra True flag, passing lblCategory.
        MyBase.AEIEmailTextValidate(sender, lblCategory, True, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub TxtEmpNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtEmpNo.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageTextValidate(TxtEmpNo, Label18, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub txtEsicNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEsicNo.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageTextValidate(txtEsicNo, Label17, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub txtPAddress_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPAddress.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageMemoValidate(txtPAddress, Label3, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub txtPanNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPanNo.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageTextValidate(txtPanNo, Label19, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub TxtPassPortNumber_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtPassPortNumber.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageTextValidate(TxtPassPortNumber, Label14, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub txtPfNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPfNo.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageTextValidate(txtPfNo, Label16, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub txtPhone_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPhone.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageTextValidate(txtPhone, Label4, Cancel)
        e.Cancel = Cancel
    End Sub


    Private Sub txtPTaxNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPTaxNo.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageTextValidate(txtPTaxNo, Label21, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub txtRemark_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRemark.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageMemoValidate(txtRemark, Label3, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub TxtVisaNumber_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtVisaNumber.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageTextValidate(TxtVisaNumber, Label15, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub TxtWorkPermitNumber_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtWorkPermitNumber.Validating
        Dim Cancel As Boolean
        MyBase.AEIPageTextValidate(TxtWorkPermitNumber, Label25, Cancel)
        e.Cancel = Cancel
    End Sub

    Private Sub ctxtMnPhoto_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ctxtMnPhoto.Opening
        ' Before the photo menu opens, the picture box, its Delete item and the employee photo
        ' field are passed to a shared check.
        Common.CheckPictureEdit(PictureEdit1, mnDelete, DBField.EmployeePhoto)
    End Sub

    Private Sub mnLoadPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnLoadPhoto.Click
        ' Loads a picture into PictureEdit1 for the employee photo field through the base class.
        MyBase.LoadPictureToPictureBox(PictureEdit1, DBField.EmployeePhoto)
    End Sub

    Private Sub mnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnDelete.Click
        MyBase.DeletePhoto2(PictureEdit1)
    End Sub

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        ' Identifies this screen as Employee for multi-user permission checks.
        Return MultiUserSecurity.Employee
    End Function

End Class
