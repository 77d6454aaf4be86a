' Payroll gallery shown as an MDI child: a tree list of menu entries read from tblRightsMenus,
' each shown with the row count of the table its fldFeature names. Load shows the form and fills
' the top level, which holds entries whose fldEvent mentions frmPayrollFeatures. LoadMasterItems
' and LoadPaySlipItems replace the list with sub-entries in the same shape, and Backspace brings
' back the top level. Every node keeps fldID in column 1, which OpenItem reads either to switch
' lists or to have CreateWindow build a window that it shows under the same MDI parent.
#Region " Imports "

Imports UtilityLibrary.Utility
Imports UtilityLibrary.Resources

Imports Common.Common
Imports Common.Constants

#End Region
Public Class frmPayrollGalleryNew

#Region " Variables "

    ''' <summary>
    ''' The MDI parent of this gallery and of every window that OpenItem opens.
    ''' </summary>
    Private mParentForm As Form
    Private mIsLoaded As Boolean


#End Region


#Region " Constructors "

    Public Sub New(ByVal mdi As Form)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mParentForm = mdi
        ' Set before any Show, so the form first appears inside the parent window.
        Me.MdiParent = mParentForm
        ' The payroll screens' lookup lists show the rows of the company's own tables.
        Landevel.UI.XpLookUpComboBox.InternalDataSource = Function(table) PayrollQuery.Table("SELECT * FROM " & CStr(table))

    End Sub

#End Region

#Region " Form Events "

    Private Sub frmPayrollGalleryNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            mIsLoaded = True
            Me.Show()
            FillNodes()
        Finally
        End Try
    End Sub

    Private Sub tListMain_GetNodeDisplayValue(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.GetNodeDisplayValueEventArgs) Handles tListMain.GetNodeDisplayValue
        Dim node As DevExpress.XtraTreeList.Nodes.TreeListNode
        node = e.Node
        ' Nodes whose CountValues is DBNull keep their plain value. The count string is compared
        ' with 0 as a number, so "12" turns "  Employee Master   " into "  Employee Master
        ' (12)", while "0" shows the text alone. This is done for whichever column is being drawn.
        If Not (node.GetValue("CountValues") Is System.DBNull.Value) Then
            If Trim(node.GetValue("CountValues")) <> 0 Then
                e.Value = node.GetValue(e.Column) & " (" & Trim(node.GetValue("CountValues")) & ")"
            Else
                e.Value = node.GetValue(e.Column)
            End If
        End If
    End Sub

    Private Sub tListMain_TreeListMenuItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.TreeListMenuItemClickEventArgs)
    End Sub

    ''' <summary>A double click or Enter opens the focused entry; Backspace goes back to the main list.</summary>
    Private Sub tListMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tListMain.DoubleClick
        OpenItem(tListMain.FocusedNode)
    End Sub

    Private Sub tListMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tListMain.KeyDown
        ' Enter opens the focused entry. Backspace re-reads the top-level list from the database
        ' from any level, even when the top level is already shown.
        Select Case e.KeyCode
            Case Keys.Enter
                OpenItem(tListMain.FocusedNode)
            Case Keys.Back
                LoadItems()
        End Select
    End Sub

#End Region

#Region " Functions & Methods "

    Private Sub FillNodes()
        Try
            LoadItems()
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' An entry's ID (its second value) names what it opens: the Masters and Pay Slips entries list
    ''' their own entries, any other ID the payroll window it is the window ID of.
    ''' </summary>
    Private Sub OpenItem(ByVal node As DevExpress.XtraTreeList.Nodes.TreeListNode)
        ' An empty list has no focused node, so Enter or a double click then does nothing.
        If node Is Nothing Then Return
        ' Column 1 holds fldID, as all three loaders append it.
        Dim id As String = CStr(node.GetValue(1))
        Select Case id
            Case "mnuPayrollMasters"
                LoadMasterItems()
            Case "mnuPayrollSetup"
                LoadPaySlipItems()
            Case Else
                ' An ID that CreateWindow does not know yields Nothing and is ignored. A known ID
                ' gets a new instance on every open, so opening an entry twice gives two windows.
                Dim f As Form = CreateWindow(id)
                If f Is Nothing Then Return
                f.MdiParent = mParentForm
                f.Show()
        End Select
    End Sub

    ''' <summary>The payroll window of window ID id (the IDs the gallery's entries carry); Nothing for another ID.</summary>
    Private Function CreateWindow(ByVal id As String) As Form
        ' Cases are tried in order and the first equal string wins, so if two constants ever held
        ' the same value only the earlier Case could be reached.
        Select Case id
            Case BELMEVEL.WID.Payroll.Masters.EmployeeMaster : Return New frmEmployeeMaster
            Case BELMEVEL.WID.Payroll.Masters.DesignationMaster : Return New frmDesignationMaster
            Case BELMEVEL.WID.Payroll.Masters.CategoryMaster : Return New frmPayRollCategoryMaster
            Case BELMEVEL.WID.Payroll.Masters.PaymentHeadAllowance : Return New frmPaymentHead(Enums.ePaymentHeadType.Allowance)
            Case BELMEVEL.WID.Payroll.Masters.PaymentHeadDeduction : Return New frmPaymentHead(Enums.ePaymentHeadType.Deduction)
            Case BELMEVEL.WID.Payroll.Others.PaymentHeadDetailsAllowance : Return New frmFormulaDetails(Enums.ePaymentHeadType.Allowance)
            Case BELMEVEL.WID.Payroll.Others.PaymentHeadDetailsDeductions : Return New frmFormulaDetails(Enums.ePaymentHeadType.Deduction)
            Case "FRMLEAVE" : Return New frmLeave
            Case "FRMLOANMASTER" : Return New frmLoanMaster
            Case "FRMLOCATIONMASTER" : Return New frmLocationMaster
            Case Payroll.WindowID.EmployeeLoan : Return New frmEmpLoan
            Case BELMEVEL.WID.Payroll.Masters.WeeklyOff : Return New frmWeeklyOff
            Case BELMEVEL.WID.Payroll.Masters.HolidayMaster : Return New frmHolidayCalender
            Case BELMEVEL.WID.Payroll.Others.MonthlyAttendance : Return New frmMonthlyAttendanceNew
            Case BELMEVEL.WID.Payroll.Others.DateWiseAttendance : Return New frmAttendanceDateWise
            Case BELMEVEL.WID.Payroll.Others.EmployeeWiseAttendance : Return New frmAttendanceEmployeeWise
            Case BELMEVEL.WID.Payroll.Others.ProductionUnitsRegister : Return New frmProductionUnitsRegister
            Case "FRMIMPORTFROMEXCEL" : Return New frmImportFromExcel
            Case "FRMLEGENDS" : Return New frmLegends
            Case "FRMLISTOFEMPLOYEES" : Return New frmListOfEmployees
            Case "FRMPAYMENTSTATUS" : Return New frmPaymentStatus
            ' A new instance is created per open, so the hide-on-close of frmPayrollFeatures never
            ' brings back an earlier instance here, and each open loads its settings afresh.
            Case "FRMPAYROLLFEATURES" : Return New frmPayrollFeatures
            Case BELMEVEL.WID.Payroll.Reports.PaySheet : Return New BaseGridReports(New rptPaySheet)
            Case BELMEVEL.WID.Payroll.Others.PaySlipTest : Return New BaseGridReports(New rptPaySlip)
            Case BELMEVEL.WID.Payroll.Reports.LoanRepayment : Return New BaseGridReports(New rptEmployeeLoanDetails)
            Case BELMEVEL.WID.Payroll.Reports.PaymentAdvice : Return New BaseSmartReport(New PaymentAdviceReport)
            ' The report's range is the whole calendar year of the day the window is created, 1
            ' January to 31 December, with all employees shown.
            Case BELMEVEL.WID.Payroll.Reports.VisaExpiry : Return New BaseGridReports(New VisaExpiryReport With {.Options = New ParamExpatReports With {.ReportCaption = "Visa Expiry Report", .ShowAllEmployees = True, .StartDate = New Date(Today.Year, 1, 1), .EndDate = New Date(Today.Year, 12, 31)}})
            Case BELMEVEL.WID.Payroll.Reports.Masters : Return New BaseMasterReports
        End Select
        Return Nothing
    End Function

    ''' <summary>The payroll masters (entries under mnuPayrollMasters), shaped as LoadItems.</summary>
    Private Sub LoadMasterItems()
        ' Created before the Try so the Finally can dispose it whatever fails.
        Dim cmd As IDbCommand = GetCommand()
        Dim dr As IDataReader
        Dim nodeI As DevExpress.XtraTreeList.Nodes.TreeListNode

        Try
            ' Cleared before the query, so a failing query leaves an empty list rather than the
            ' previous entries.
            tListMain.Nodes.Clear()
            Call ConnectToDatabase()

            cmd.CommandText = "SELECT fldID, fldText, fldFeature FROM tblRightsMenus WHERE fldParentMenu = 'mnuPayrollMasters' ORDER BY fldText"

            dr = cmd.ExecuteReader
            Do While dr.Read
                ' Column 0 is fldText padded with two spaces before and three after, column 1 is
                ' fldID (read by OpenItem) and column 2 is empty. fldFeature goes to Tag and names
                ' the table that GetCount counts.
                nodeI = tListMain.AppendNode(New Object() {"  " & dr(1).ToString & "   ", CStr(dr(0)), Nothing}, Nothing)
                nodeI.Tag = dr(2).ToString
                nodeI.SetValue("CountValues", GetCount(dr(2).ToString, ""))
            Loop
            dr.Close()

        Finally
            DisposeObjects(cmd, dr)
            CloseConnection()
            ' Placed in the Finally so that, whatever rows were appended, the first one gets focus
            ' and Enter works straight away.
            If tListMain.Nodes.Count > 0 Then tListMain.SetFocusedNode(tListMain.Nodes(0))
        End Try
    End Sub

    Private Sub LoadItems()
        Dim cmd As IDbCommand = GetCommand()
        Dim dr As IDataReader
        Dim nodeI As DevExpress.XtraTreeList.Nodes.TreeListNode
        Dim strCount As String

        Try
            tListMain.Nodes.Clear()
            Call ConnectToDatabase()

            ' The top level holds entries whose fldEvent contains frmPayrollFeatures anywhere,
            ' sorted by their text.
            cmd.CommandText = "SELECT fldID, fldText, fldFeature FROM tblRightsMenus WHERE fldEvent LIKE '%frmPayrollFeatures%' ORDER BY fldText"

            dr = cmd.ExecuteReader
            With tListMain
                Do While dr.Read
                    nodeI = .AppendNode(New Object() {"  " & dr(1).ToString & "   ", CStr(dr(0)), Nothing}, Nothing)
                    nodeI.Tag = dr(2).ToString

                    ' An empty fldFeature gives "0", which the display leaves off.
                    strCount = GetCount(dr(2).ToString, "")
                    nodeI.SetValue("CountValues", strCount)
                Loop
            End With
            dr.Close()

        Finally
            DisposeObjects(cmd, dr)
            CloseConnection()

            If tListMain.Nodes.Count > 0 Then tListMain.SetFocusedNode(tListMain.Nodes(0))

        End Try
    End Sub

    Private Sub LoadPaySlipItems()
        Dim cmd As IDbCommand = GetCommand()
        Dim dr As IDataReader
        Dim nodeI As DevExpress.XtraTreeList.Nodes.TreeListNode
        Dim strCount As String

        Try
            tListMain.Nodes.Clear()
            Call ConnectToDatabase()

            ' Only entries under mnuPayrollSetup whose text contains Pay Slip.
            cmd.CommandText = "SELECT fldID, fldText, fldFeature FROM tblRightsMenus WHERE fldParentMenu = 'mnuPayrollSetup' AND fldText LIKE '%Pay Slip%' ORDER BY fldText"

            dr = cmd.ExecuteReader
            With tListMain
                Do While dr.Read
                    nodeI = .AppendNode(New Object() {"  " & dr(1).ToString & "   ", CStr(dr(0)), Nothing}, Nothing)
                    nodeI.Tag = dr(2).ToString

                    strCount = GetCount(dr(2).ToString, "")
                    nodeI.SetValue("CountValues", strCount)
                Loop
            End With
            dr.Close()

        Finally
            DisposeObjects(cmd, dr)
            CloseConnection()

            If tListMain.Nodes.Count > 0 Then tListMain.SetFocusedNode(tListMain.Nodes(0))

        End Try
    End Sub

    ''' <summary>The number of rows of table tableName (0 for an entry that counts no table).</summary>
    Private Function GetCount(ByVal tableName As String, ByVal whereClause As String) As String
        ' The Integer 0 is returned as the string "0" through the String return type.
        If tableName = "" Then Return 0
        ' tableName and whereClause go into the SQL as given. A call with "tblX" and "fldActive =
        ' 1" runs SELECT COUNT(*) AS RecordCount FROM tblX WHERE fldActive = 1. Every call in this
        ' form passes an empty where clause, so no WHERE is added.
        Return CStr(PayrollQuery.Scalar("SELECT COUNT(*) AS RecordCount FROM " & tableName & If(whereClause = "", "", " WHERE " & whereClause)))
    End Function

#End Region

End Class
