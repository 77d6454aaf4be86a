' Runs the voucher type master screen. Load first gives dsMaster its class, numbering and
' declaration tables, then builds the class, restart, prefix and suffix grids and fills the type,
' numbering-method and printer lists. Save goes through InternalSave, which validates the screen
' and the short title and builds a fresh VoucherTypes entity from the controls. It then copies
' grid rows into the dsMaster tables through MapVoucherClass and MapNumberingDetails and passes
' entity and data set together to clsMasters.SaveVoucherType. After a successful first save the
' entity's ItemId becomes the screen's ID. DeleteEntry removes every table row keyed by that ID
' straight from the database.
Imports Microsoft.VisualBasic.Compatibility
Imports BELMEVEL.UI.Forms.frmBase
Imports BELMEVEL.UI.Helper
Imports BalloonCS
Imports Landevel.UI.Forms
Imports System.Drawing.Printing
Imports BELMEVEL.MultiLingual

Public Class frmVoucherType
    Implements IDataEntry, IWindowID, IMultiUserSecurity
    ' Save state: the saved voucher type's key (-1 before the first save), whether the screen was
    ' opened from a data entry, and whether the caller must refresh its masters on close.
    Private iId As Integer = -1
    ''' <summary>
    ''' Set to True after the first successful save of a new record.
    ''' </summary>
    Private isCalledFromDataEntry As Boolean
    Private mbRefreshParentWhenClosing As Boolean
    ''' <summary>
    ''' Raised together with mbRefreshParentWhenClosing after every successful save.
    ''' </summary>
    Private mbModuleMastersChanged As Boolean

#Region "Global Declarations & Enums"
    ''' <summary>
    ''' Created empty on each Load.
    ''' </summary>
    Private StoreForm As Hashtable

    Private Const nmAutomatic As Integer = 1

    ''' <summary>
    ''' Row positions in the entry grids: Extra is row 0, Title row 1, ColHead row 2, StartRow row
    ''' 3.
    ''' </summary>
    Private Enum ENoROW
        Extra
        Title
        ColHead
        StartRow
    End Enum

    ''' <summary>
    ''' Column positions in the prefix and suffix grids; SuffixPreffixGridLoad adds a hidden ID
    ''' column at position 5.
    ''' </summary>
    Private Enum ESPCOL
        [Date] = 3
        Particular = 4
    End Enum

    ''' <summary>
    ''' Column positions in the restart grid, with the hidden ID at 5. MapNumberingDetails also uses
    ''' them to index NumberList rows, whose columns from ConfigureMasterType are Extra 0, Extra2 1,
    ''' Date 2, No 3, Particular 4, so the positions line up.
    ''' </summary>
    Private Enum ERestartCOL
        [Date] = 2
        No = 3
        Particular = 4
    End Enum

    ''' <summary>
    ''' Column positions of the class grid, matching the class table's Extra, ID, Extra2, Name
    ''' columns created by ConfigureMasterType.
    ''' </summary>
    Private Enum EClassCOL
        Extra
        ID
        Extra2
        Name
    End Enum

    Private Const iStartClassRow As Integer = 1
    ''' <summary>
    ''' First entry of the printer list. When it is chosen, InternalSave stores the print template
    ''' name as the printer.
    ''' </summary>
    Private Const DefaultPrinter As String = ChrW(20) & " Default"
    Private f_class As frmClass

    ''' <summary>
    ''' Replaced by a new VoucherTypes on every InternalSave; chkUseForPOS_Click creates one if none
    ''' exists yet.
    ''' </summary>
    Private entityVoucherType As IVoucherType
    Private IsClick As Boolean = False
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The order of steps matters: the data set tables and the class grid must exist before
    ''' anything reads or toggles them.
    ''' </summary>
    Private Sub frmVoucherType_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        cmbType.Focus()
        ' Must run first: it creates the dsMaster tables that saving and grid validation index
        ' into, and it sets WindowID.
        ConfigureMasterType(EnumMasters.VoucherType)
        controlToFocus = cmbType
        buttonSavePressed = False
        txtAbbreviation.Visible = False 'Abbreviation has been permanently Hided
        lblAbbreviation.Visible = False
        StoreForm = New Hashtable
        'To add GridView instead of DataGrid
        InitalizeClassGrid()

        ' Overrides the row limit that InitalizeClassGrid worked out from the panel height.
        grdClass.MaxRows = 12
        ' Shows or hides the class grid according to the numbering method. This runs before
        ' FillNumberingMethod puts anything in the list.
        cmbNoMethod_SelectedValueChanged(Me, Nothing)
        txtAbbreviation.Visible = False
        'Start Abbreviation changes for Excise
        'e.g grid for Excise start 
        RestartGridLoad() 'To Create grid for tax rates

        ' Prefix and suffix grids share one layout, built by the same routine.
        SuffixPreffixGridLoad(grdPrefix)
        SuffixPreffixGridLoad(grdSuffix)
        'e.g grid for Excise end
        'End changes for Excise
        FillNumberingMethod()

        FillStandardTypes()
        FillUnderView()
        PopulateInstalledPrinters()
        ' Restart grid holds at most three rows.
        grdRestart.MaxRows = 3
        ' Depends on the open company's country, so it runs after the grids are built.
        setExciseDetails()
        GetPOSDetails()
    End Sub


    ''' <summary>
    ''' Binds the class grid to a new two-column table keyed on ID. The ID column gets width 0 so
    ''' only the name shows. The row limit comes from the panel height: a 200-pixel panel with
    ''' 20-pixel rows gives 200 \ 20 - 2 = 8. The handlers are attached on each call, and only Load
    ''' calls it.
    ''' </summary>
    Private Sub InitalizeClassGrid()
        Dim dt As DataTable
        grdClass.Clear()

        With grdClass
            .InsertCol(EClassCOL.Extra)
            .SetHeaderName(EClassCOL.ID, "ID")
            .SetColumnWidth(EClassCOL.ID, 0)
            .SetHeaderName(EClassCOL.Name, getMessage(EnumMsgID.msgInvoiceType))
            .SetColumnWidth(EClassCOL.Name, .Width - 12)
            .SetValueColumn(EClassCOL.Name)
            dt = New DataTable
            .AddColumn(dt, "ID", GetType(Integer))
            .AddColumn(dt, getMessage(EnumMsgID.msgInvoiceType), GetType(System.String))
        End With
        grdClass.AllowAddNew = True
        grdClass.AllowDelete = True
        grdClass.Connect(dt, "ID")
        grdClass.SetInstantMessageEnabled()
        grdClass.MaxRows = ((Panel5.Height) \ grdClass.Rowheight) - 2
        AddHandler grdClass.KeyDown, AddressOf grdClass_KeyDown
        AddHandler grdClass.ValidateCell, AddressOf grdClass_ValidateCell
        AddHandler grdClass.ValidateCellOnLostFocus, AddressOf grdClass_ValidateCellOnLostFocus
    End Sub

    ''' <summary>
    ''' Lays out the restart grid. Date and sequence number are kept at width 0, Particulars fills
    ''' the width less 12, and a hidden ID column sits at 5. Particulars is the value column.
    ''' </summary>
    Private Sub RestartGridLoad()
        With grdRestart
            'Refine : For all row = 0, show nothing, that is, no marks
            .RowHeadersStyle.ClearPercentSign(True)
            'For all row = 0 show %

            'Transfer from Form_Load
            'New columns inserted for showing the *
            .Clear(1, 6)

            .InsertCol(ERestartCOL.Date)
            .SetHeaderName(ERestartCOL.Date, "Date")
            .SetColumnWidth(ERestartCOL.Date, 0)

            .InsertCol(ERestartCOL.No)
            .SetHeaderName(ERestartCOL.No, getMessage(EnumMsgID.msgSeqNo))
            .SetColumnWidth(ERestartCOL.No, 0)

            .InsertCol(ERestartCOL.Particular)
            .SetHeaderName(ERestartCOL.Particular, "Particulars")
            .SetColumnWidth(ERestartCOL.Particular, .Width - 12)

            ' Column 5 holds the row ID that Style_AddNewRestartRow fills from GetAutoSeqNo.
            .InsertCol(5)
            .SetHeaderName(5, "ID")
            .SetColumnWidth(5, 0)

            .SetValueColumn(ERestartCOL.Particular)
        End With
    End Sub
    ''' <summary>
    ''' Same layout as the restart grid without the sequence column: Date at 3 (hidden), Particulars
    ''' at 4, hidden ID at 5.
    ''' </summary>
    Private Sub SuffixPreffixGridLoad(ByRef GrdName As GridExtensions.DataEntryGrid)
        With GrdName
            'Refine : For all row = 0, show nothing, that is, no marks
            .RowHeadersStyle.ClearPercentSign(True)
            'For all row = 0 show %

            'Transfer from Form_Load
            'New columns inserted for showing the *
            .Clear(1, 4)

            .InsertCol(ESPCOL.Date)
            .SetHeaderName(ESPCOL.Date, "Date")
            .SetColumnWidth(ESPCOL.Date, 0)

            .InsertCol(ESPCOL.Particular)
            .SetHeaderName(ESPCOL.Particular, "Particulars")
            .SetColumnWidth(ESPCOL.Particular, .Width - 3)


            .InsertCol(5)
            .SetHeaderName(5, "ID")
            .SetColumnWidth(5, 0)

            .SetValueColumn(ESPCOL.Particular)


        End With
    End Sub
    ''' <summary>
    ''' Builds a data table for the restart grid with the ID at column 5, the date, a list column
    ''' for the sequence number, and an autofill Particulars column. It returns the table without
    ''' binding it.
    ''' </summary>
    Private Function GetRestartTypeDatatable() As DataTable
        Dim RestartDT As DataTable
        With grdRestart
            RestartDT = New DataTable
            .AddColIDColumn(RestartDT, 5)

            'Financial Date
            .AddColDateColumn(RestartDT, ERestartCOL.Date, "Date")

            'New columns inserted for showing the *
            .AddColListColumn(RestartDT, ERestartCOL.No, getMessage(EnumMsgID.msgSeqNo), "start\01-jan\ end\31-dec\ auto\", False, False)

            .AddColAutoFillColumn(RestartDT, ERestartCOL.Particular, "Particulars")

        End With
        Return RestartDT

    End Function

    Private Sub Style_AddNewClassRow(ByVal dRow As Integer)
        With grdClass

            ' Each new class row starts with ID 0 and a blank name.
            Dim row As DataRowView = .AddNewRow()

            row.Item(EClassCOL.ID) = 0
            row.Item(EClassCOL.Name) = ""

        End With
    End Sub

    ''' <summary>
    ''' Acts only when the grid passed in is the prefix grid, matched by control name. It then locks
    ''' the Date cell of row 0 of grdPrefix; for any other grid it does nothing.
    ''' </summary>
    Private Sub Style_AddNewRow(ByVal dRow As Integer, ByVal GrdName As GridExtensions.DataEntryGrid)
        With grdPrefix
            Select Case GrdName.Name
                Case grdPrefix.Name
                    .SetReadOnlyCell(ENoROW.Extra, ESPCOL.Date)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Examples: "10%" gives pos 2 and True; "%5" gives pos 0 and False; "abc" gives pos -1 and
    ''' True. A Nothing value throws inside the Try, and the Catch returns False.
    ''' </summary>
    Private Function HasPercentageSign(ByVal value As String) As Boolean
        Try
            Dim pos As Integer = value.IndexOf("%")
            If (pos = 0 OrElse pos = value.Length) Then
                Return False
            End If
            Return True
        Catch
            Return False
        End Try
    End Function

    Private Sub Style_AddNewRestartRow(ByVal dRow As Integer)
        ' Row 0 is the extra row and never receives data.
        If dRow = 0 Then Exit Sub
        With grdRestart
            Dim row As DataRowView = .AddNewRow()
            ' The next free ID, one above the highest one in the table.
            row.Item(5) = GetAutoSeqNo()
            row.Item(ERestartCOL.Particular) = ""
            row.Item(ERestartCOL.No) = EnumRestartNo.auto.ToString()
        End With
    End Sub

    Private Sub FillNumberingMethod()
        cmbNoMethod.Items.Add("Automatic")
        cmbNoMethod.SelectedItem = "Automatic"
    End Sub

    ''' <summary>Lists the primary voucher types (the kinds a voucher type is of) in the Type list.</summary>
    Private Sub FillStandardTypes()
        ' Rows come ordered by key, so list positions are fixed. ShowHideControls relies on
        ' position 3.
        cmbType.DataSource = New DBMisc().GetDataTableSQL("SELECT PkPrimaryID, Primary_VoucherType FROM tblPrimaryVoucherType ORDER BY PkPrimaryID")
        cmbType.DisplayMember = "Primary_VoucherType"
        cmbType.ValueMember = "PkPrimaryID"
        ' Leaves no type chosen. InternalSave then reads CInt(Nothing), which is 0.
        cmbType.SelectedIndex = -1
    End Sub

    Private Sub PopulateInstalledPrinters()
        Dim lItem As Integer

        ' The default entry goes first, followed by each installed printer name in the order the
        ' system reports them.
        cboDefaultPrinter.Items.Add(DefaultPrinter)
        cboDefaultPrinter.DisplayMember = "printer"
        For lItem = 0 To PrinterSettings.InstalledPrinters.Count - 1
            cboDefaultPrinter.Items.Add(PrinterSettings.InstalledPrinters(lItem))
        Next

    End Sub

    Private Sub FillUnderView()
    End Sub

    ''' <summary>
    ''' Checks the short title only while txtAbbreviation is visible. Load hides it, and while it
    ''' stays hidden the method returns True without checking.
    ''' </summary>
    Private Function Check_Duplicates_BeforeSave(ByVal bFromAbbr As Boolean) As Boolean
        Dim ShortTitle As String
        Dim dt As DataTable = clsMasters.GetList(EnumMasters.VoucherType, True).Tables(0)

        If txtAbbreviation.Visible = True Then
            'IsDuplicate and ForeignKey validation
            If txtAbbreviation.Text.Trim.Length = 0 OrElse (txtAbbreviation.Text.Trim.Length < 3 AndAlso bFromAbbr = True) Then
                If bFromAbbr = True Then
                    NotifyUser("Minimum characters required as 3.", txtAbbreviation, True)
                    Return False
                End If
                ShortTitle = txtName.Text.Trim()
                ' Example: "Sales Return" gives "SAL", which is kept only if no existing voucher
                ' type has that code.
                ShortTitle = ShortTitle.Substring(0, 3).ToUpper()
                If clsMasters.IsDuplicateString(dt, ShortTitle, "code") = True Then
                    NotifyUser("Duplicate found. Change either voucher type name or the short name.", txtAbbreviation, True)
                    Return False
                Else
                    txtAbbreviation.Text = ShortTitle
                End If
            Else
                ShortTitle = txtAbbreviation.Text.Trim()
                ' Only the first three characters count, upper-cased: "purchase" is checked as
                ' "PUR".
                ShortTitle = ShortTitle.Substring(0, 3).ToUpper()
                Dim EditMode As Boolean
                If clsMasters.IsDuplicateString(dt, ShortTitle, "code") = True Then
                    ' In alter mode a match is accepted, since the record's own code is already in
                    ' the list.
                    If MyBase.FormMode = EnumFormMode.AlterMode Then
                        EditMode = True
                    Else
                        EditMode = False
                    End If
                    If EditMode = False Then
                        NotifyUser("Short Title already in use, please change.", txtAbbreviation, True)
                        Return False
                    End If
                End If
            End If
        End If
        Return True
    End Function
    Private Sub txtName_Validating(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtName.Validating
    End Sub
    Private Sub txtAbbreviation_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Keeps focus in the box when the short title check fails.
        If Check_Duplicates_BeforeSave(True) = False Then
            e.Cancel = True ' return duplicate
            Exit Sub
        End If
    End Sub


    Private Sub txt2_StartNo_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txt2_StartNo.Validating
        Exit Sub
    End Sub

    Private Sub txt2_Width_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txt2_Width.Validating
        Exit Sub
    End Sub

    Private Sub CancelEntry() Implements IDataEntry.CancelEntry

    End Sub

    ''' <summary>Starts a new voucher type: create mode, no key, an empty name.</summary>
    Public Sub CreateNew() Implements IDataEntry.CreateNew
        ' Clearing ID makes DeleteEntry do nothing and makes InternalSave treat the next save as
        ' new.
        MyBase.CreateNew()
        ID = Nothing
        txtName.Text = ""
    End Sub

    ''' <summary>Deletes the voucher type on screen with its prefixes, suffixes and restart numbering, and its VoucherTypes row (same ID, written by clsMasters.SaveVoucherType).</summary>
    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' A screen with no key, or a non-positive one, deletes nothing.
        If ID Is Nothing OrElse Val(ID) <= 0 Then Return
        Dim db As New DBMisc
        ' Rows linked by VTypeID go first, then the VoucherType row, then the VoucherTypes row
        ' with the same ID. Table names come only from this fixed list, and the ID is passed as
        ' the @p0 value.
        For Each table As String In New String() {"VoucherPrefix", "VoucherSuffix", "VoucherRestartNumbering"}
            db.ExecSQLQuery("DELETE FROM " & table & " WHERE VTypeID = @p0", CInt(ID))
        Next
        db.ExecSQLQuery("DELETE FROM VoucherType WHERE VoucherType_Id = @p0", CInt(ID))
        db.ExecSQLQuery("DELETE FROM VoucherTypes WHERE VoucherTypesID = @p0", CInt(ID))
    End Sub

    Private Sub PrintDirect() Implements IDataEntry.PrintDirect

    End Sub
    Private Sub PrintPreview() Implements IDataEntry.PrintPreview

    End Sub

    Private Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged

    End Sub

    Private Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    Private Function InternalSave() As Boolean
        InternalSave = False
        Dim iVoucherId As Integer

        ' On any refusal below, focus returns to the cancel target, or to the name when there is
        ' none.
        If controlToFocusOnCancel IsNot Nothing Then controlToFocus = controlToFocusOnCancel Else controlToFocus = txtName
        ' Runs every control's Validating handler and refuses a blank name.
        If Me.BELMEVELValidateForm() = False Then
            Exit Function
        End If
        'Validate Short Title
        If Check_Duplicates_BeforeSave(False) = False Then
            Exit Function ' return duplicate
        End If

        If grdClass.Visible Then
            ' Closes any open cell edit before the grid rows are copied.
            grdClass.CancelEdit()
        End If
        ' The point here is that we send a dataset with 4 tables to Save
        Me.entityVoucherType = New VoucherTypes
        ' Gets fresh, empty class, numbering and declaration lists. The grid rows themselves
        ' travel in dsMaster.
        entityVoucherType.VoucherClassList = New VoucherClassList
        entityVoucherType.NumberingDetails = New NumberList
        entityVoucherType.DeclarationDetails = New DeclarationList

        ' Captured before the save, because the branch after it depends on whether the screen was
        ' in create mode.
        Dim nMode As Integer = MyBase.FormMode


        ' Voucher Class Grid
        entityVoucherType.LastUpdateDate = Date.Now
        entityVoucherType.TypeOfVoucher = CInt(cmbType.SelectedValue)

        ' Nothing for a record not yet saved.
        entityVoucherType.ItemId = ID

        entityVoucherType.Name = txtName.Text.Trim
        entityVoucherType.ShortTitle = txtAbbreviation.Text.Trim()
        MapVoucherClass()

        'Mapped prefix suffixes
        dsMaster.Tables(NumberList.DBTableName).Clear()
        ' The numbering table was emptied just before, so each save sends only the rows built now.
        MapNumberingDetails()

        ' Only added or changed class rows are checked. The first one that fails stops the save
        ' and returns focus.
        If AllowVoucherClass() Then
            For Each drEntity As Object In dsMaster.Tables(VoucherClass.DBTableName).Rows
                Select Case DirectCast(drEntity, DataRow).RowState
                    Case DataRowState.Added, DataRowState.Modified
                        If CheckIntegrityOfVoucherClass(drEntity(EClassCOL.ID)) = False Then
                            If controlToFocusOnCancel IsNot Nothing Then controlToFocus = controlToFocusOnCancel Else controlToFocus = txtName
                            Return False
                        End If
                End Select
            Next
        End If


        entityVoucherType.PrintTitle = txtDefaultPrintTitle.Text.Trim
        ' Val keeps the leading number: "3 copies" gives 3, and text with no number gives 0.
        entityVoucherType.CopiesCount = Val(txtNoOfCopies.Text.Trim())
        ' Choosing the default entry makes the template name the printer; otherwise the chosen
        ' printer's value is used.
        If cboDefaultPrinter.Text = DefaultPrinter Then
            entityVoucherType.Printer = txtPrintTemplateName.Text.Trim
        Else
            entityVoucherType.Printer = cboDefaultPrinter.Value
        End If

        Dim dr As DataRow
        ' Adds one declaration row per save, dated at the start of the financial year.
        dr = dsMaster.Tables("Declaration").NewRow()
        dr("beginDate") = BELMEVELInstance.Features.FinancialYearFrom
        dr("declaration") = txtDeclaration.Text.Trim
        dsMaster.Tables("Declaration").Rows.Add(dr)


        If nMode = EnumFormMode.CreateNewMode Then    'voucherId
            iId = -1
        End If
        ' A Nothing ID converts to 0 here.
        iVoucherId = ID

        '//calls to masterDB
        Dim iType As Integer
        iType = entityVoucherType.TypeOfVoucher

        Dim bRet As Boolean

        bRet = clsMasters.SaveVoucherType(entityVoucherType, iVoucherId, dsMaster)
        ' A failed save leaves the function returning False, and ID and the flags stay unchanged.
        If bRet = False Then Exit Function

        If bRet = True Then
            ' A new record takes the entity's ItemId as its ID and tells the home page to refresh.
            If nMode = EnumFormMode.CreateNewMode OrElse iVoucherId <= 0 Then    'voucherId (a screen opened from the gallery starts with none)
                ID = entityVoucherType.ItemId
                AddCreatedMaster("Voucher Type")
                isCalledFromDataEntry = True
            End If
        End If
        ' Set on every successful save, new or altered.
        mbRefreshParentWhenClosing = True
        mbModuleMastersChanged = True ' this is for getting parent window element if opened by voucher
        InternalSave = True
    End Function

    ''' <summary>
    ''' Always returns False, so SaveAs never saves.
    ''' </summary>
    Private Function InternalSaveAs(ByVal newName As String) As Boolean
        InternalSaveAs = False
    End Function

    Public Function Save() As Boolean Implements IDataEntry.Save
        Save = False
        Save = InternalSave()
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        SaveAs = False
        Dim str As String = InputBox(ProvideValueForSaveAs, ApplicationName)
        ' InputBox returns an empty string on Cancel, so cancelling does nothing.
        If Not str.Length = 0 Then
            SaveAs = InternalSaveAs(str)
        End If
    End Function

    Private Sub cmbNoMethod_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbNoMethod.Enter
        ' Entering the numbering list ends any open class grid edit.
        grdClass.CancelEdit()
    End Sub
    ''' <summary>
    ''' Shows the class grid and its panel only while AllowVoucherClass holds, and hides both
    ''' otherwise.
    ''' </summary>
    Private Sub cmbNoMethod_SelectedValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbNoMethod.SelectedValueChanged
        If AllowVoucherClass() Then
            DisplayClassGrid()
        Else
            DisplayWithoutClassGrid()
        End If
    End Sub

    Private Sub DisplayClassGrid()
        grdClass.Visible = True
        DisplayControls()
        Panel5.Visible = True
    End Sub

    Private Sub DisplayWithoutClassGrid()
        grdClass.Visible = False
        DisplayControls()
        Panel5.Visible = False
    End Sub

    Private Sub DisplayControls()
    End Sub

    Private Sub ShowHideControls()
        ' Receipt can be ticked only for the type at list position 3, the fourth by key order from
        ' FillStandardTypes.
        Select Case cmbType.SelectedIndex
            Case 3
                Chk1_Receipt.Enabled = True
            Case Else
                Chk1_Receipt.Enabled = False
        End Select
    End Sub
    Private Sub cmbType_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ShowHideControls()

    End Sub
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub setExciseDetails()
        ' Malaysia ticks, shows and applies the dealer excise option. Every other country clears
        ' and hides it.
        If (EnumCountry.Malaysia_Myr = ApplicationCountry) Then
            chkUseForDealerExcise.CheckState = CheckState.Checked 'Changes for Excise
            chkUseForDealerExcise.Visible = True
            chkUseForDealerExcise_CheckedChanged(Nothing, Nothing)
        Else
            chkUseForDealerExcise.CheckState = CheckState.Unchecked
            chkUseForDealerExcise.Visible = False
        End If

    End Sub

    Private Sub setEnableStateOfExcise()
        Dim bflag As Boolean = chkUseForDealerExcise.Checked

    End Sub

    Private Sub grdClass_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        'This event is deliberately supressed. 
        'The class grid is now so small, deleting multiple rows in the class grid is not desired
    End Sub

    'for TabSequence
    Private Sub grdClass_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        ' Mouse-click validation is skipped; keyboard moves are checked by ValidateGrid.
        If bIsMouseClick = True Then
            Return
        End If
        Cancel = ValidateGrid(rowIndex, colIndex, value)
    End Sub
    Private Sub grdClass_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
        ' A cell left on the same row is not checked until the row itself changes.
        If rowIndex = grdClass.FocusedRowIndex Then
            'Nothing to do just leave
            Exit Sub
        End If
        Dim CancelEdit As Boolean
        CancelEdit = ValidateGrid(rowIndex, colIndex, value)

        'ValidationAfterMouseClick is calles inside the above valdation rule. So when the mouse caption is set to true, the seocnad validation rule is executed , becuase mouse click validation and validateCEll both are there, one after another.
    End Sub

    ''' <summary>
    ''' Returns True to cancel the edit when another class already has the name. The DataView looks
    ''' at original and added rows whose name equals sValue, with quotes doubled, so O'Neil becomes
    ''' 'O''Neil'. With no match, or a match whose Id equals this row's ID, the value is written to
    ''' the row and False is returned. The grid row index is used directly as the table row index.
    ''' </summary>
    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String) As Boolean

        'This function implements equals sign checks for ledger name. No need for a local name variable. We work directly with the grid table.
        Dim dr As DataRow

        dr = dsMaster.Tables(VoucherClass.DBTableName).Rows(dRow)
        'for grid sorting
        Dim drsSearch As DataView
        drsSearch = New DataView(dsMaster.Tables(VoucherClass.DBTableName), _
                    "( " & dsMaster.Tables(VoucherClass.DBTableName).Columns(EClassCOL.Name).ColumnName & " = '" & Replace(sValue, "'", "''") & "')", _
                    "", DataViewRowState.OriginalRows Or DataViewRowState.Added)

        If drsSearch.Count = 0 Then
            dr(dCol) = sValue
        Else
            ' The same row keeps its own name, so renaming a class to its current name passes.
            If ((drsSearch(0)("Id")) = dr(EClassCOL.ID)) Then
                dr(dCol) = sValue
            Else
                NotifyInGrid(".", getMessage(msgVoucherExists), New Point(4, 0), grdClass)
                Return True
            End If

            Exit Function
        End If
        Return False
    End Function


    ''' <summary>
    ''' Returns True to cancel. Row 0 is always refused. On row 1, Particulars longer than 20
    ''' characters is refused with a popup. On later rows the Particulars cell is made read-only
    ''' according to whether the Date cell holds "-". Every other path returns False.
    ''' </summary>
    Private Function ValidateGridsRestart(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String) As Boolean

        Select Case rowIndex
            Case ENoROW.Extra
                ' First line, nothing should be entered
                Return True
            Case ENoROW.Title

                Select Case colIndex
                    Case ERestartCOL.Particular
                        If value.Length > 20 Then
                            NotifyInGrid("", getMessage(msgMaxChars, 20), New Point(4, 0), grdRestart)
                            Return True

                        Else
                            value = value.ToUpper()
                        End If

                    Case ERestartCOL.Date

                End Select
            Case Else
                'Catch after the padding chars are removed.

                If grdRestart.GetData(rowIndex, ERestartCOL.Date) = "-" Then
                    grdRestart.SetReadOnlyCell(rowIndex, ERestartCOL.Particular)
                Else
                    grdRestart.SetReadOnlyCell(rowIndex, ERestartCOL.Particular, True)
                    'Chnaged from the one above for enabling cut and can be pasted
                End If

        End Select

    End Function

    ''' <summary>
    ''' Returns False, so prefix and suffix cells are always accepted.
    ''' </summary>
    Private Function ValidateGridsX(ByVal g As GridExtensions.DataEntryGrid, ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String) As Boolean

        Return False
    End Function

    Private Sub grdPrefixSuffixRestart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub grdRestart_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        'Changes for excise: Added && excise condition
        If rowIndex = 0 Then Return
        'removed controls from value of if clause
        Cancel = ValidateGridsRestart(rowIndex, colIndex, value)

    End Sub

    Private Sub grdPrefix_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        'removed controls from value of if clause
        Cancel = ValidateGridsX(grdPrefix, rowIndex, colIndex, value)

    End Sub

    Private Sub grdSuffix_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        'remoed controls from vlaue if clause
        Cancel = ValidateGridsX(grdSuffix, rowIndex, colIndex, value)
    End Sub

    Private Sub chkMfgJournal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtAbbreviation_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub cmbNoMethod_ProcessTabKey(ByVal forward As Boolean)
        ' When moving on from the active control succeeds, it also runs the form's tab processing.
        ' Otherwise it tries to move on from cmbType.
        If Me.SelectNextControl(Me.ActiveControl, True, True, True, True) = True Then
            Me.ProcessTabKey(forward)
        ElseIf Me.SelectNextControl(cmbType, True, True, True, True) Then
        End If
    End Sub
    Private Sub Chk_EffDate_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub Chk_EachEntry_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub Chk_Narration_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub Chk_Print_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Chk_Print_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub chkPromptBeforePrint_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub chkMfgJournal_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub Chk1_Optional_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub Chk1_Receipt_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub Chk2_Duplicates_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub Chk2_Prefill_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub chkUseForDealerExcise_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkUseForDealerExcise_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub cmbNoMethod_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub cmbType_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtDeclaration_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtDefaultPrintTitle_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtPrintTemplateName_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    ''' <summary>
    ''' Fills the NumberList table in three parts: restart rows, then prefix rows tagged "prefix" in
    ''' No, then suffix rows tagged "suffix". Columns are indexed by ERestartCOL, so Date, No and
    ''' Particular land at table positions 2, 3 and 4. An empty part still adds one placeholder row
    ''' dated at the financial year start.
    ''' </summary>
    Private Sub MapNumberingDetails()
        Dim bRet As Boolean
        Dim RetString As String
        Dim numberingMethod As NumberingMethodType

        Dim dr As DataRow
        'This variable is used to fill First Row of datagrid
        Dim iIndex As Integer = 0
        Dim TRowIndex As Integer = ENoROW.Title
        Dim iRowCount As Integer = grdRestart.RowCount

        'RestartList
        'SuffixList
        If (iRowCount = 0 OrElse iRowCount = 1) Then
            dr = dsMaster.Tables(NumberList.DBTableName).NewRow
            dr(ERestartCOL.Date) = BELMEVELInstance.Features.FinancialYearFrom
            dr(ERestartCOL.Particular) = ""
            ' Index 0 is the "Automatic" entry added by FillNumberingMethod. For any other choice,
            ' No is left empty.
            If cmbNoMethod.SelectedIndex = 0 Then
                numberingMethod = NumberingMethodType.auto
                dr(ERestartCOL.No) = numberingMethod.ToString
            End If

            dsMaster.Tables(NumberList.DBTableName).Rows.Add(dr)
        Else
            ' Each grid row from row 1 adds two table rows: a fixed "Additional"/auto row, then
            ' the grid row's date, particulars and number. A RowCount of 3 gives four table rows.
            For iRow As Integer = 1 To grdRestart.RowCount - 1
                dr = dsMaster.Tables(NumberList.DBTableName).NewRow
                dr(ERestartCOL.Date) = BELMEVELInstance.Features.FinancialYearFrom
                dr(ERestartCOL.Particular) = "Additional"
                dr(ERestartCOL.No) = EnumRestartNo.auto.ToString

                dsMaster.Tables(NumberList.DBTableName).Rows.Add(dr)

                dr = dsMaster.Tables(NumberList.DBTableName).NewRow

                With grdRestart
                    If iIndex = 0 Then
                        iIndex = iIndex + 1
                    End If
                    dr(ERestartCOL.Date) = .GetData(iRow, ERestartCOL.Date)
                    dr(ERestartCOL.Particular) = .GetData(iRow, ERestartCOL.Particular)
                    dr(ERestartCOL.No) = .GetData(iRow, ERestartCOL.No)
                End With
                dsMaster.Tables(NumberList.DBTableName).Rows.Add(dr)
            Next
        End If
        ' Excise Changes :
        'Removed Restart clause as same grid is used have four column of perfix and four of suffix
        'Preffix 
        iRowCount = grdPrefix.RowCount
        ' Exactly one row gives the placeholder. Any other count loops from row 1, so a count of 0
        ' adds nothing.
        If iRowCount = 1 Then
            'Changed for Save
            dr = dsMaster.Tables(NumberList.DBTableName).NewRow
            dr(ERestartCOL.Date) = BELMEVELInstance.Features.FinancialYearFrom
            dr(ERestartCOL.Particular) = ""
            dr(ERestartCOL.No) = "prefix"
            dsMaster.Tables(NumberList.DBTableName).Rows.Add(dr)
        Else
            ' Each prefix grid row from row 1 becomes one table row with its date and particulars.
            For iRow As Integer = 1 To iRowCount - 1
                With grdPrefix
                    dr = dsMaster.Tables(NumberList.DBTableName).NewRow()
                    dr(ERestartCOL.Date) = .GetData(iRow, ESPCOL.Date)
                    dr(ERestartCOL.Particular) = .GetData(iRow, ESPCOL.Particular)
                    dr(ERestartCOL.No) = "prefix"
                    dsMaster.Tables(NumberList.DBTableName).Rows.Add(dr)
                End With
            Next
        End If

        'Suffix
        iRowCount = grdSuffix.RowCount
        ' Suffix rows follow the same rule as prefix rows.
        If iRowCount = 1 Then
            'Changed for Save
            dr = dsMaster.Tables(NumberList.DBTableName).NewRow
            dr(ERestartCOL.Date) = BELMEVELInstance.Features.FinancialYearFrom
            dr(ERestartCOL.Particular) = ""
            dr(ERestartCOL.No) = "suffix"
            dsMaster.Tables(NumberList.DBTableName).Rows.Add(dr)

        Else
            For iRow As Integer = 1 To iRowCount - 1
                With grdSuffix
                    dr = dsMaster.Tables(NumberList.DBTableName).NewRow()
                    dr(ERestartCOL.Date) = .GetData(iRow, ESPCOL.Date)
                    dr(ERestartCOL.Particular) = .GetData(iRow, ESPCOL.Particular)
                    dr(ERestartCOL.No) = "suffix"
                    dsMaster.Tables(NumberList.DBTableName).Rows.Add(dr)
                End With
            Next
        End If

    End Sub

    ''' <summary>
    ''' Copies each class grid row from row 1 that has a non-blank name into the class table,
    ''' keeping its ID. Row 0 and blank rows are left out.
    ''' </summary>
    Private Sub MapVoucherClass()
        Dim iVoucherClassCount As Integer = 0

        With grdClass
            For iRow As Integer = 1 To .RowCount - 1
                If .GetData(iRow, EClassCOL.Name).Length <> 0 Then
                    Dim drr As DataRow
                    drr = dsMaster.Tables(VoucherClass.DBTableName).NewRow()
                    iVoucherClassCount = iVoucherClassCount + 1
                    drr(EClassCOL.ID) = .GetData(iRow, EClassCOL.ID)
                    drr(EClassCOL.Name) = .GetData(iRow, EClassCOL.Name)
                    dsMaster.Tables(VoucherClass.DBTableName).Rows.Add(drr)
                End If
            Next
        End With
    End Sub


    ''' <summary>
    ''' Walks every row of the class table. For a row whose ID equals ClassID and whose name fails
    ''' the AscW comparison, it shows a popup on the class grid and returns False. Otherwise it
    ''' returns True.
    ''' </summary>
    Public Function CheckIntegrityOfVoucherClass(ByVal ClassID As Integer) As Boolean
        Dim dt As DataTable
        Dim CellString As String
        Dim cancel As Boolean = False
        dt = dsMaster.Tables(VoucherClass.DBTableName)
        For Each drEntity As DataRow In dt.Rows
            With grdClass
                CellString = BELMEVEL.String.AscW(drEntity(EClassCOL.Name))
                If CellString <> BELMEVEL.String.AscW(drEntity(EClassCOL.Name)) And ClassID = drEntity(EClassCOL.ID) Then
                    NotifyInGrid("", "This Voucher Class is already been used in the voucher itself. Cannot alter", New Point(4, 0), grdClass)
                    Return False 'Used elsewhere

                End If
            End With
        Next
        Return True
    End Function


#Region "Overrides"

#Region "Notifications Override"
    'Changed function to take error icon as well

    Protected Overloads Sub NotifyInGrid(ByVal title As String, ByVal message As String, ByVal pt As Point, ByRef g As GridExtensions.DataEntryGrid, Optional ByVal ico As BalloonIcon = BalloonIcon.Error, Optional ByVal timeout As Integer = 3000)

        ' Shows a balloon at a point in the grid, with an error icon and a 3000 ms timeout unless
        ' the caller gives others.
        g.ShowPopup(title, message, ico, pt, timeout)
    End Sub
    Protected Overloads Sub NotifyInGrid(ByVal title As String, ByVal message As String, ByVal rowIndex As Integer, ByVal colIndex As Integer, ByRef g As GridExtensions.DataEntryGrid, Optional ByVal ico As BalloonIcon = BalloonIcon.Error, Optional ByVal timeout As Integer = 3000)

        ' Same balloon, anchored to a cell instead of a point.
        g.ShowPopup(title, message, ico, rowIndex, colIndex, timeout)

    End Sub


#End Region

    Private Sub SetStateOfClassGrid()

    End Sub

    ''' <summary>
    ''' Ctrl+Down has its own case, but no action runs there. Every key still goes to the base
    ''' handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyCode As System.Windows.Forms.Keys) As Boolean

        Select Case keyCode
            Case Keys.Control Or Keys.Down


        End Select

        Return MyBase.ProcessCmdKey(msg, keyCode)
    End Function

    Private Function AllowVoucherClass() As Boolean
        ' ComboBox.SelectedText is the highlighted text in the edit box, so this holds only while
        ' exactly "Class" is highlighted.
        If cmbNoMethod.SelectedText = "Class" Then
            Return True
        End If
        Return False
    End Function

    Protected Overrides Sub ShowSearchMaster()

    End Sub

#End Region

    Private Sub GetPOSDetails()
    End Sub

    Private Sub chkUseForPOS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>Ticking Use for POS opens the POS details of the voucher type.</summary>
    Private Sub chkUseForPOS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseForPOS.Click
        ' Unticking does nothing. Ticking opens the POS dialog modally on the current entity and
        ' disposes it on close.
        If Not chkUseForPOS.Checked Then Return
        If entityVoucherType Is Nothing Then entityVoucherType = New VoucherTypes()
        Using f As New frmPOSDetails(entityVoucherType)
            f.ShowDialog(Me)
        End Using
    End Sub

    Private Sub chkUseForPOS_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub chkUseForPOS_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub chkUseForPOS_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

#Region "Voucher type look"
    Private Sub cboDefaultPrinter_ProcessTabKey(ByVal forward As Boolean)
    End Sub

    Private Sub cboDefaultPrinter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' Looks up the chosen printer's template file under the user's program data folder, in a
    ''' VOUCHERTEMPLATE subfolder named after the LookUp table, or directly in it when that table is
    ''' absent. A missing file cancels validation and clears and disables the template box. A
    ''' present file supplies the number of copies.
    ''' </summary>
    Private Sub cboDefaultPrinter_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

        Dim strName As String
        Dim strsize As Short
        Dim strnoPerLine As Short
        Dim version As String
        Dim prefix As String
        Dim appName As String

        Me.txtPrintTemplateName.Enabled = True

        If Not dsMaster.Tables(LookUp.DBTableName) Is Nothing Then
            version = dsMaster.Tables(LookUp.DBTableName).TableName
        Else
            version = ""
        End If

        Dim DefaultFilePath As String

        ' With printer text "Office" and no LookUp table this gives
        ' ...\VOUCHERTEMPLATE\\Office.xml.
        DefaultFilePath = clsMasters.GetCurrentUserProgramData() & "\VOUCHERTEMPLATE\" & version & "\" & cboDefaultPrinter.Text & ".xml"


        If Not IO.File.Exists(DefaultFilePath) Then
            NotifyUser("Define Default Voucher", cboDefaultPrinter, True)
            e.Cancel = True
            Me.txtPrintTemplateName.Enabled = False
            Me.txtPrintTemplateName.Text = ""
            Exit Sub
        Else
            Me.txtPrintTemplateName.Enabled = False
            Me.txtPrintTemplateName.Text = ""
            Dim dset As DataSet = ConvertVendorToDataSet(DefaultFilePath)
            'check if the Details table has columns then pick the no. of copies from there.
            If dset.Tables.Contains("Details") AndAlso dset.Tables("Details").Columns.Contains(VoucherClass.Col.CopiesCount) Then
                strnoPerLine = dset.Tables("Details").Rows(0).Item(VoucherClass.Col.CopiesCount)
            Else
                strnoPerLine = 1
            End If

            ' A non-zero Short counts as True.
            If strnoPerLine Then
                Me.txtNoOfCopies.Text = strnoPerLine
            Else
                Me.txtNoOfCopies.Text = 0
            End If
        End If


    End Sub

    Private Sub cmdPrintTemplateName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


#End Region

#Region "Screen helpers"
    ''' <summary>The master this screen edits, set by Load.</summary>
    Private mMasterType As EnumMasters
    ''' <summary>Prompt of the Save As name box.</summary>
    Private Const ProvideValueForSaveAs As String = "Enter the name to save the voucher type as"
    ''' <summary>
    ''' Used as the title of the Save As prompt.
    ''' </summary>
    Private ReadOnly Property ApplicationName() As String
        Get
            Return Application.ProductName
        End Get
    End Property

    ''' <summary>The country of the open company (0 with none open).</summary>
    Private ReadOnly Property ApplicationCountry() As EnumCountry
        Get
            ' 0 when no company or features are loaded, so setExciseDetails takes its non-Malaysia
            ' branch.
            If BELMEVELInstance Is Nothing OrElse BELMEVELInstance.Features Is Nothing Then Return 0
            Return CType(BELMEVELInstance.Features.Country, EnumCountry)
        End Get
    End Property

    ''' <summary>
    ''' Makes the screen the one of this master: its window ID follows, and the data set Save fills
    ''' gets its tables (classes by EClassCOL, numbering rows by ERestartCOL, declarations).
    ''' </summary>
    Private Sub ConfigureMasterType(ByVal master As EnumMasters)
        mMasterType = master
        WindowID = GetWindowID()
        Dim tables As String()() = {New String() {VoucherClassList.DBTableName, "Extra", "ID", "Extra2", "Name"}, _
                                    New String() {NumberList.DBTableName, "Extra", "Extra2", "Date", "No", "Particular"}, _
                                    New String() {DeclarationList.DBTableName, "beginDate", "declaration"}}
        For Each columns As String() In tables
            ' Tables already present are left untouched, so a repeat call keeps their data.
            If dsMaster.Tables.Contains(columns(0)) Then Continue For
            Dim dt As DataTable = dsMaster.Tables.Add(columns(0))
            For i As Integer = 1 To columns.Length - 1
                ' Columns are typed Object and keep their list order. That order is what the
                ' EClassCOL and ERestartCOL positions index into.
                dt.Columns.Add(columns(i), GetType(Object))
            Next
        Next
    End Sub

    ''' <summary>Runs the controls' validation; a blank name is refused.</summary>
    Private Function BELMEVELValidateForm() As Boolean
        ' Any control whose Validating handler cancels makes this False before the name is
        ' checked.
        If Not Me.ValidateChildren() Then Return False
        If txtName.Text.Trim.Length = 0 Then
            NotifyUser("Name cannot be blank.", txtName, True)
            Return False
        End If
        Return True
    End Function

    ''' <summary>The next free ID of the restart rows (column 5).</summary>
    Private Function GetAutoSeqNo() As Integer
        Dim maxId As Integer = 0
        If grdRestart.ActiveTable IsNot Nothing Then
            For Each r As DataRow In grdRestart.ActiveTable.Rows
                If r.RowState <> DataRowState.Deleted AndAlso IsNumeric(r.Item(5)) AndAlso CInt(r.Item(5)) > maxId Then maxId = CInt(r.Item(5))
            Next
        End If
        Return maxId + 1
    End Function

    ''' <summary>A master was created: the home page refreshes its lists.</summary>
    Private Sub AddCreatedMaster(ByVal masterName As String)
        ' Tells the home page to refresh after a master is created.
        WindowView.UpdateHomeModule(Me, EventArgs.Empty)
    End Sub

    ''' <summary>The voucher template file read as a data set.</summary>
    Private Function ConvertVendorToDataSet(ByVal path As String) As DataSet
        Dim ds As New DataSet
        ' Reads the file with its schema inferred from the XML, giving a table for each element
        ' kind such as Details.
        ds.ReadXml(path)
        Return ds
    End Function
#End Region
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        ' Window ID of the accounts voucher types master, also stored as WindowID by
        ' ConfigureMasterType.
        Return WID.Masters.Accounts.VoucherTypes
    End Function

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        Return 0
    End Function

    Private Sub chkUseForExciseManufacturing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub chkUseForExciseManufacturing_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtNoOfCopies_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub chkMfgOrderOrProcessJrnl_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub chkHideAdditional_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub chkHideRate_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

End Class
