' Customizes a bank reconciliation report whose settings live in a ParamDayBook object.
' UpdateControls copies the stored settings into the narration and reconcile check boxes and then
' fills the ledger combo with the bank ledgers. UpdateReportParameters writes the check boxes and
' the chosen ledger's key back into the same object. Choosing any ledger other than the first one
' disables both check boxes, and those ledgers are then saved with both flags set from that
' disabled state.
Imports BELMEVEL.Reports.Data

<Serializable()> _
Partial Public Class DlgCRBankReconcilie
    Inherits BaseDlgReportCustomize
    Implements IReportCustomizeDialog
    ''' <summary>
    ''' Holds the last non-empty bank ledger table; an empty query result leaves the previous table
    ''' in place.
    ''' </summary>
    Private dtLedger As DataTable

#Region "Declaration"
    Public DisplayOptions As ParamDayBook
    Private sWindowID As String
#End Region

    Public Sub New(ByVal prop As ParamDayBook, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = 3, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(prop, strWindowID, bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        sWindowID = strWindowID
    End Sub

#Region "Component designer generated codes"

#End Region

#Region " Events / Methods "

    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        'Code to update modal properties
        Me.DisplayOptions = CType(prop, ParamDayBook)
        ChkNarration.Checked = Me.DisplayOptions.ShowNarration
        ChkReconcilie.Checked = Me.DisplayOptions.Reconcilie
        ' The combo is filled after the check boxes are set because selecting its first entry
        ' enables both check boxes.
        Call FillLedgerCombo()
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        Me.DisplayOptions.ShowNarration = ChkNarration.Checked
        Me.DisplayOptions.Reconcilie = ChkReconcilie.Checked
        ' If no ledger is selected, the null-conditional gives Nothing as the key instead of
        ' raising an error.
        Me.DisplayOptions.DayBookAccKey = CType(Me.CboLedger.SelectedItem, BELMEVEL.UI.Controls.AcKeyTextPair)?.Key
        ' For the first ledger the user's ticks are kept; for any other ledger the Enabled state
        ' is stored, and the SelectedIndexChanged handler has already set that to False, so both
        ' flags are saved as False.
        If Me.CboLedger.SelectedIndex = 0 Then
            Me.DisplayOptions.ShowNarration = ChkNarration.Checked
            Me.DisplayOptions.Reconcilie = ChkReconcilie.Checked
            Me.DisplayOptions.DayBookAccKey = CType(Me.CboLedger.SelectedItem, BELMEVEL.UI.Controls.AcKeyTextPair)?.Key
        Else
            Me.DisplayOptions.ShowNarration = ChkNarration.Enabled
            Me.DisplayOptions.Reconcilie = ChkReconcilie.Enabled
            Me.DisplayOptions.DayBookAccKey = CType(Me.CboLedger.SelectedItem, BELMEVEL.UI.Controls.AcKeyTextPair)?.Key
        End If
    End Sub
#End Region

    '**********
    '<PURPOSE>   Adds Pnl controls to collection
    '**********
    Private Sub DlgCRBankReconcilie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AddControlsToCollection()
    End Sub

    '<PURPOSE>   Fill the Ledname combo with the Ledger names
    Private Sub FillLedgerCombo()
        Dim dsLedger As New DataSet()
        ' The bank ledgers (the Bank Accounts group's), keyed by their ID: the report reads DayBookAccKey as the
        ' ledger's ID. (The chart-of-accounts query over bs_is_a_c returned no row: its "not bsi_key like '%'" holds for none.)
        dsLedger.Tables.Add(New DBMisc().GetDataTableSQL("SELECT l.ID AS bsikey, l.Name AS name FROM LEDGER l INNER JOIN [Group] g ON g.GroupID = l.ParentID WHERE g.Name = @p0 ORDER BY l.Name", "Bank Accounts"))
        ' Only a non-empty result replaces dtLedger; the combo is still rebuilt from the current
        ' result, so it can end up empty.
        If dsLedger.Tables(0).Rows.Count > 0 Then
            dtLedger = dsLedger.Tables(0)
        End If

        CboLedger.Items.Clear()
        'Check the chapter value in the dataset i.e. dsLedger and populate the name accordingly
        'Iterate the row of the table
        For Each dRow As DataRow In dsLedger.Tables(0).Rows
            'Check the chapter
            If CBool(dRow("bsikey") = 11.1) Then
                ' Each row's key is compared with fixed values to choose a chapter code. A key of
                ' 13.11 gets Designated, for example, while a key matching none of the four values
                ' gets Regular.
                CboLedger.Properties.Items.Add(New BELMEVEL.UI.Controls.AcKeyTextPair(CStr(dRow("bsikey")), CStr(dRow("name")), ChartOfAcctsChapterCode.Suspense))
            ElseIf CBool(dRow("bsikey") = 11.13) Then
                CboLedger.Properties.Items.Add(New BELMEVEL.UI.Controls.AcKeyTextPair(CStr(dRow("bsikey")), CStr(dRow("name")), ChartOfAcctsChapterCode.Miscellaneous))
            ElseIf CBool(dRow("bsikey") = 13.1) Then
                CboLedger.Properties.Items.Add(New BELMEVEL.UI.Controls.AcKeyTextPair(CStr(dRow("bsikey")), CStr(dRow("name")), ChartOfAcctsChapterCode.Reserve))
            ElseIf CBool(dRow("bsikey") = 13.11) Then
                CboLedger.Properties.Items.Add(New BELMEVEL.UI.Controls.AcKeyTextPair(CStr(dRow("bsikey")), CStr(dRow("name")), ChartOfAcctsChapterCode.Designated))
            Else
                CboLedger.Properties.Items.Add(New BELMEVEL.UI.Controls.AcKeyTextPair(CStr(dRow("bsikey")), CStr(dRow("name")), ChartOfAcctsChapterCode.Regular))
            End If
        Next
        ' Picking the first entry raises SelectedIndexChanged, which re-enables both check boxes;
        ' when no rows come back the selection is not set here.
        If CboLedger.Properties.Items.Count > 0 Then
            CboLedger.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list with exactly two entries and selects "Include" at index 0.
    ''' </summary>
    Private Sub FillTransactionCombo()
        cboTransactions.Items.Clear()
        cboTransactions.Properties.Items.Add("Include")
        cboTransactions.Properties.Items.Add("Exclude")
        cboTransactions.SelectedIndex = 0
    End Sub
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call FillTransactionCombo()
    End Sub

    Private Sub CboLedger_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboLedger.SelectedIndexChanged
        ' Index 0 is the first bank ledger in name order. Any other index disables the check
        ' boxes, which UpdateReportParameters then reads back as False.
        If Me.CboLedger.SelectedIndex = 0 Then
            Me.ChkReconcilie.Enabled = True
            Me.ChkNarration.Enabled = True
        Else
            Me.ChkReconcilie.Enabled = False
            Me.ChkNarration.Enabled = False
        End If

    End Sub
End Class
