Public Class frmCreditLimit
    Inherits MasterBaseNew
    Implements IDataEntry, IWindowID

    ''' <summary>
    ''' The designer part of this form has no constructor, so this one must call
    ''' InitializeComponent. Without that call, grd and pnlGridContainer are never created.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Grid column indexes for the credit limit grid. A leading Extra column sits at 0, followed by
    ''' serial number, ledger, credit limit and due days.
    ''' </summary>
    Private Enum ECOL
        Extra = 0
        SlNo = 1
        Ledger = 2
        CreditLimit = 3
        DueDays = 4
    End Enum
    ''' <summary>
    ''' First grid row that holds a ledger. It is the same value that the cost centre class grid
    ''' uses.
    ''' </summary>
    Private Const iStartRow As Integer = 2
#Region "Credit Limit form"

#End Region

#Region "Save"
    Private Sub StoreCreditLimitDataNewFORFOREX()

    End Sub

    ''' <summary>Stores each listed ledger's credit limit and due days (blank: none).</summary>
    Private Sub InternalSave()
        For r As Integer = iStartRow To grd.RowCount
            If Val(grd(r, ECOL.Extra).Text) = 0 Then Continue For
            Dim limit As Object = If(Trim(grd(r, ECOL.CreditLimit).Text) = "", DBNull.Value, CObj(CDec(Val(grd(r, ECOL.CreditLimit).Text))))
            Dim days As Object = If(Trim(grd(r, ECOL.DueDays).Text) = "", DBNull.Value, CObj(CInt(Val(grd(r, ECOL.DueDays).Text))))
            CompanyConnect.execute("UPDATE LEDGER SET CreditLimit = @p0, BillCreditPeriod = @p1 WHERE ID = @p2", limit, days, CInt(grd(r, ECOL.Extra).Text))
        Next
    End Sub

    Private Sub HasPermissionToSave()

    End Sub

    Private Sub HasPermissionToDelete()

    End Sub
#End Region

#Region " GridEvents "


#End Region

#Region "Supporting Constructs"
    ''' <summary>
    ''' Holds one foreign-currency amount along with its text form, the conversion rate, the
    ''' currency as both an object and an ID, and an Amount field. Credit is a flag carried with the
    ''' values.
    ''' </summary>
    Structure paramForEx
        Dim ForexAmount As Decimal
        Dim Currency As ICurrency
        Dim CurrencyID As Int32
        Dim ForExAmountString As String
        Dim ForExConversionRate As Decimal
        Dim Amount As Decimal
        Dim Credit As Boolean
    End Structure
#End Region

#Region "Performance Measure"

#End Region

#Region "Utility"

#End Region

#Region " Interface Implementations "
    Private dtID As DataTable
    ''' <summary>
    ''' Gets the window ID of this window.
    ''' </summary>
    ''' <returns>The window ID as a string</returns>
    ''' <remarks>This method simply returns a string.</remarks>

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID

    End Function

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry

    End Sub

    ''' <summary>
    ''' This code is called before creating a new entry
    ''' </summary>
    ''' <remarks>The backend communication related to this function will be called directly from here.
    ''' </remarks>
    Public Sub CreateNew() Implements IDataEntry.CreateNew
        LoadData()
    End Sub
    ''' <summary>
    ''' Deletes this instance.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' The listed ledgers' credit limits and due days are taken off.
        For r As Integer = iStartRow To grd.RowCount
            If Val(grd(r, ECOL.Extra).Text) > 0 Then CompanyConnect.execute("UPDATE LEDGER SET CreditLimit = NULL, BillCreditPeriod = NULL WHERE ID = @p0", CInt(grd(r, ECOL.Extra).Text))
        Next
        LoadData()
    End Sub
    ''' <summary>
    ''' Prints the document directly
    ''' </summary>
    ''' <remarks> This class should provide an override as required. </remarks>
    Public Sub PrintDirect() Implements IDataEntry.PrintDirect


    End Sub

    ''' <summary>
    ''' Shows the print preview
    ''' </summary>
    ''' <remarks> This class should provide an override as required. </remarks>
    Public Sub PrintPreview() Implements IDataEntry.PrintPreview


    End Sub
    ''' <summary>
    ''' This function saves the document
    ''' </summary>
    ''' <returns>True if save succeeded, false otherwise.</returns>
    ''' <remarks></remarks>
    Public Function Save() As Boolean Implements IDataEntry.Save
        InternalSave()
        Return True
    End Function


    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs

    End Function


    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData

    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged

    End Sub

#End Region

#Region " Form Events "


    Private Sub frmCreditLimit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = "Credit Limits"
        InitializeGrid()
        FillUnderViewCombo()
        LoadData()
    End Sub


#End Region

#Region " Form Control Events "


    ''' <summary>
    ''' Allows to perform features changed actions on Un derview combo selected index changed Event
    ''' </summary>
    ''' <param name="eventSender">The event sender object</param>
    ''' <param name="eventArgs">Event Args</param>
    ''' <remarks></remarks>
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged
        If mLoadingData OrElse cmbUnderView.SelectedIndex < 0 OrElse Not IsNumeric(cmbUnderView.SelectedValue) Then Return
        ' The ledgers of the group picked.
        PrevGroup = CStr(cmbUnderView.SelectedValue)
        FillCreditLimitData(PrevGroup)
    End Sub

#End Region

#Region " Fill Form Controls"
    ''' <summary>The groups, to list the credit limits of one group's ledgers.</summary>
    Private Sub FillUnderViewCombo()
        mLoadingData = True
        MyBase.FillUnderViewCombo("SELECT GroupID AS ID, Name FROM [Group] ORDER BY Name", "Name", "ID")
        cmbUnderView.SelectedIndex = -1
        mLoadingData = False
    End Sub

#End Region

#Region " Grid Creations "
    ''' <summary>Heads the columns: the ledger's key (hidden), Sl No, Ledger (read-only), Credit Limit, Due Days.</summary>
    Private Sub InitializeGrid()
        grd.ColCount = ECOL.DueDays
        Dim captions() As String = {"", "Sl No", "Ledger", "Credit Limit", "Due Days"}
        For c As Integer = 0 To ECOL.DueDays
            grd(iStartRow - 1, c).Text = captions(c)
        Next
        grd.ColWidths(ECOL.Extra) = 0
        grd.ColWidths(ECOL.Ledger) = 250
        grd.ColWidths(ECOL.CreditLimit) = 120
    End Sub
#End Region
#Region "old"
    Private Sub FillCreditLimitDataOLD(ByVal GroupIDs As String)

    End Sub
#End Region
#Region "Grid Events"
    Private Function ValidateGrids(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String) As Boolean

    End Function

    Private Sub grd_TopRowChanged(ByVal sender As System.Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grd.TopRowChanged

    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)


    End Sub
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

#End Region
#Region "Data Fill/Save Methods"
    ''' <summary>Lists the ledgers under the groups GroupIDs (every ledger when none) with their credit limits and due days.</summary>
    Private Sub FillCreditLimitData(ByVal GroupIDs As String)
        Dim sql As String = "SELECT ID, Name, CreditLimit, BillCreditPeriod FROM LEDGER"
        If GroupIDs <> "" Then sql &= " WHERE ParentID IN (" & String.Join(",", GroupIDs.Split(","c).Select(Function(g) CInt(Val(g)).ToString())) & ")"
        FillData(New DBMisc().GetDataTableSQL(sql & " ORDER BY Name"))
    End Sub

    ''' <summary>Lists the ledgers of the group picked (every ledger when none is).</summary>
    Private Sub LoadData()
        FillCreditLimitData(If(PrevGroup, ""))
    End Sub

    Private Sub FillData(ByVal dt As DataTable)
        grd.RowCount = iStartRow + Math.Max(dt.Rows.Count, 1) - 1
        For r As Integer = iStartRow To grd.RowCount
            For c As Integer = 0 To ECOL.DueDays
                grd(r, c).Text = ""
            Next
        Next
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim row As DataRow = dt.Rows(i)
            grd(iStartRow + i, ECOL.Extra).Text = CStr(row("ID"))
            grd(iStartRow + i, ECOL.SlNo).Text = CStr(i + 1)
            grd(iStartRow + i, ECOL.Ledger).Text = Convert.ToString(row("Name"))
            grd(iStartRow + i, ECOL.Ledger).ReadOnly = True
            grd(iStartRow + i, ECOL.CreditLimit).Text = Convert.ToString(row("CreditLimit"))
            grd(iStartRow + i, ECOL.DueDays).Text = Convert.ToString(row("BillCreditPeriod"))
        Next
    End Sub
#End Region
    Private PrevGroup As String
End Class
