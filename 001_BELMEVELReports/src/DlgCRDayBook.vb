' Customisation dialog for the day book report. On load it fills the ledger, sorting and
' cost-centre lists from stored procedures and helper routines. Check-box handlers stop the
' columnar register from being combined with the detailed, extract, bill-wise and inventory
' options. DisplayOptions holds the ParamDayBook being edited, and UpdateControls replaces it.
' UpdateReportParameters writes the chosen ledger into it and passes a clone to the associated
' frmDayBook.
#Region " Imports "
Imports System
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Object
Imports BELMEVEL.UI.Controls
#End Region

<Serializable()> Public Class DlgCRDayBook
    Inherits BaseDlgReportCustomize
    Implements IReportCustomizeDialog


#Region "Variable Definition"
    ''' <summary>
    ''' Ledger rows from usp_RCP_DayBook_Get, with an "&lt;All Ledger&gt;" row inserted at index 0;
    ''' this table is the data source behind CboLedgerName.
    ''' </summary>
    Dim dtLedger As DataTable
    ''' <summary>
    ''' The parameter object this dialog edits; callers get the result of its Clone, not this
    ''' reference.
    ''' </summary>
    Public DisplayOptions As ParamDayBook
    Dim sWindowID As String
#End Region

#Region "Constructors/Destructor"
    ''' <summary>
    ''' prop and the tab flags go to the base constructor first, then the designer controls are
    ''' built.
    ''' </summary>
    Public Sub New(ByVal prop As ParamDayBook, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.FONT, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(prop, strWindowID, bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
        InitializeComponent()
    End Sub
#End Region

#Region "Form Load"
    Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCombos()
    End Sub
#End Region

#Region "Rel 4 Report Registration Code - Start"

#Region " Control Change Events for form "

    Private Sub CboVoucherType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FillComboVoucherEntries()
    End Sub

    ''' <summary>
    ''' Checking the columnar register clears and disables bill-wise detail, extract and detailed,
    ''' and enables the appearance combo. Unchecking re-enables those three but leaves them
    ''' unchecked.
    ''' </summary>
    Private Sub ChkColumnarRegister_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkColumnarRegister.CheckStateChanged

        If ChkColumnarRegister.CheckState = CheckState.Checked Then
            CboAppearence.Enabled = True
            ChkBillwiseDetail.Checked = False
            ChkBillwiseDetail.Enabled = False

            ChkExtract.Checked = False
            ChkExtract.Enabled = False

            ChkDetailed.Checked = False
            ChkDetailed.Enabled = False

        Else
            CboAppearence.Enabled = False
            ChkBillwiseDetail.Enabled = True
            ChkExtract.Enabled = True
            ChkDetailed.Enabled = True
        End If

    End Sub

    Private Sub ChkExtract_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkExtract.CheckStateChanged
    End Sub

#End Region

#Region " Public Object GetObjectToSerialize"

    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize

        ' Fails with a NullReferenceException if DisplayOptions is Nothing, so UpdateControls or
        ' the caller must have set it first.
        Return CType(DisplayOptions.Clone(), ParamDayBook)

    End Function

#End Region

#Region " Public Function GetReportWindowID "

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID

        ' Reads sWindowID from a clone of the parameter object, not from this dialog's own
        ' sWindowID field.
        GetReportWindowID = CType(GetObjectToSerialize(), ParamDayBook).sWindowID

    End Function

#End Region

#Region " Public Sub UpddateControls"

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls

        ' Only the stored object is replaced and no control is refreshed here. The ledger
        ' preselection follows prop only when FillLedgerCombo runs afterwards.
        DisplayOptions = CType(prop, ParamDayBook)


    End Sub

#End Region

#Region " Public Sub UpdateReportParameters"

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters

        Dim rpt As frmDayBook
        Dim objDisplayOptions As ParamDayBook

        ' m_rptAssociatedReport must be a frmDayBook, or CType throws InvalidCastException.
        rpt = CType(m_rptAssociatedReport, frmDayBook)
        ' The combo's ledger is written into DisplayOptions before cloning so the report receives
        ' it. With no selection, the earlier LedgerCriteriaID is kept.
        If CboLedgerName.SelectedValue IsNot Nothing Then DisplayOptions.LedgerCriteriaID = CInt(CboLedgerName.SelectedValue)
        objDisplayOptions = CType(GetObjectToSerialize(), ParamDayBook)
        rpt.DisplayOptions = objDisplayOptions

    End Sub

#End Region

#Region " Fill Controls "

    ''' <summary>Fills the dialog's lists: ledgers, groups, sorting and cost centres.</summary>
    Private Sub FillCombos()
        FillLedgerCombo()
        FillGroupCombo()
        FillSortingCombo()
        FillCostCenterNew()
        FillComboVoucherEntries()
    End Sub

    Private Sub FillLedgerCombo()

        Dim MySQLCmd As New SqlCommand("usp_RCP_DayBook_Get")
        Dim sSQLError As String = ""
        ' A new table on each call, so a repeated fill does not append to old rows.
        dtLedger = New DataTable

        MySQLCmd.Parameters.AddWithValue("@iGroupID", CONST_All)

        ' On failure the SQL error text is shown and the ledger combo stays unbound.
        If (General_Fill_Dataset_By_Command(MySQLCmd, dtLedger, sSQLError) = False) Then
            MessageBox.Show(sSQLError)
            Exit Sub
        End If

        Dim dr As DataRow
        ' Column 0 is used as the value and column 1 as the display text. The pseudo row puts
        ' CONST_All and its label there and sits at index 0 so it heads the list.
        dr = dtLedger.NewRow
        dr(0) = CONST_All
        dr(1) = "<All Ledger>"
        dtLedger.Rows.InsertAt(dr, 0)
        CboLedgerName.BindDataWithSelect(dtLedger.DefaultView, dtLedger.Columns(0).ColumnName, dtLedger.Columns(1).ColumnName, True)
        ' Preselects the saved ledger only when DisplayOptions exists and its ID is above zero;
        ' otherwise the binding's default selection stands.
        If DisplayOptions IsNot Nothing AndAlso DisplayOptions.LedgerCriteriaID > 0 Then CboLedgerName.SelectedValue = DisplayOptions.LedgerCriteriaID

    End Sub

    Private Sub FillGroupCombo()

        Dim MySQLCmd As New SqlCommand("usp_RCP_GroupList_Get")
        Dim sSQLError As String = ""
        Dim dt As New DataTable

        MySQLCmd.Parameters.AddWithValue("@ExcludeLedger", 1)

        MySQLCmd.Parameters.AddWithValue("@bShowNotAvailableGroup", blnShowNotAvailableGroup)

        If (General_Fill_Dataset_By_Command(MySQLCmd, dt, sSQLError) = False) Then
            MessageBox.Show(sSQLError)
            Exit Sub
        End If

        Dim dr As DataRow
        dr = dt.NewRow
        dr(0) = CONST_All
        dr(1) = "<All Groups>"
        dt.Rows.InsertAt(dr, 0)

    End Sub

    ''' <summary>
    ''' With blnShowCostCenter False the list holds Ledger, Date and Numbered. With it True, "Cost
    ''' Allocation" (value "Cost") is inserted before Numbered.
    ''' </summary>
    Private Sub FillSortingCombo()

        Dim alComboValues As New ArrayList()

        alComboValues.Add(New CBONameValue("Ledger", "Ledger"))
        alComboValues.Add(New CBONameValue("Date", "Date"))

        If (blnShowCostCenter = True) Then
            alComboValues.Add(New CBONameValue("Cost Allocation", "Cost"))
        End If

        alComboValues.Add(New CBONameValue("Numbered", "Numbered"))

        CboSorting.AutoCompleteSource = AutoCompleteSource.ListItems
        alComboValues = General_FillArrayListWithNone(alComboValues, sNone_Default_Text)
        CboSorting.BindDataWithSelect(alComboValues, "Value", "Name", True)

    End Sub

    Private Sub FillCostCenterNew()


        'Handling null in case cost centre table is empty
        Dim ColStore As Array
        ' ColStore is a flat array of records, each CONST_DATARECORDCATEGORYBOUND elements long,
        ' so its length is checked as a multiple of that bound.
        ColStore = Cost_Allocation_Fill_Array_From_Table()

        'If no  cost centre exists(Not a case to happen)
        If (Array_Replace_All_Nulls_In_Array(ColStore) = CONST_QUERY_HAS_NO_RECORD) Then

            'No need to display the combo no checkboxes

        Else
            ' Else case where some Cost Centre(s) have been selected

            If (ColStore.Length Mod CONST_DATARECORDCATEGORYBOUND = 0) Then
                Dim iLoopVar As Integer
                Dim iLoopVar1 As Integer
                Dim AlComboValues As New ArrayList()
                ' Each pass handles one whole record. If the bound were 4, iLoopVar would visit 0,
                ' 4, 8 because of the extra step added at the end of the body.
                For iLoopVar = 0 To ColStore.Length - 1

                    ' Only records whose first element equals CONST_Cost_Center produce a combo
                    ' entry: their elements 1 and 2 become its name and value.
                    If (ColStore(iLoopVar) = CONST_Cost_Center) Then

                        Dim ColHolder() As Object

                        ReDim ColHolder(CONST_DATARECORDCATEGORYBOUND - 1)

                        For iLoopVar1 = 0 To CONST_DATARECORDCATEGORYBOUND - 1
                            ColHolder(iLoopVar1) = ColStore(iLoopVar + iLoopVar1)
                        Next
                        AlComboValues.Add(New CBONameValue(CStr(ColHolder(1)), CStr(ColHolder(2))))
                    Else
                        '   Values of Cost Categories
                    End If
                    ' Adds bound minus one so that, with the For's own +1, the index lands on the
                    ' next record's first element.
                    iLoopVar = iLoopVar + (CONST_DATARECORDCATEGORYBOUND - 1)
                Next

            End If

        End If


    End Sub

    Private Sub FillComboVoucherEntries()

    End Sub


#End Region

#Region " Column viability check box status change events. "

    ''' <summary>
    ''' Detailed and inventory each block the columnar register. Clearing one re-enables it only if
    ''' the other is also clear.
    ''' </summary>
    Private Sub ChkDetailed_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDetailed.CheckStateChanged
        If ChkDetailed.CheckState = CheckState.Checked Then
            ChkColumnarRegister.Checked = False
            ChkColumnarRegister.Enabled = False
        Else
            ChkColumnarRegister.Enabled = Not ChkInventory.Checked
        End If
    End Sub

    ''' <summary>
    ''' Mirrors ChkDetailed_CheckStateChanged, with the roles of the two check boxes swapped.
    ''' </summary>
    Private Sub ChkInventory_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkInventory.CheckStateChanged
        If ChkInventory.CheckState = CheckState.Checked Then
            ChkColumnarRegister.Checked = False
            ChkColumnarRegister.Enabled = False
        Else
            ChkColumnarRegister.Enabled = Not ChkDetailed.Checked
        End If
    End Sub
#End Region

#End Region

#Region "Rel 4 Report Registration Code - End"
#End Region

End Class
