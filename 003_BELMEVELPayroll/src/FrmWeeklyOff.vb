' Keeps weekly off records in the WeeklyOff table, where each record has a name (DayName) and the
' weekdays ticked in ChkListDays, stored together as one comma-separated text (Days). On load, the
' record list cmbUnderView is filled with no entry chosen. Choosing an entry loads it into the
' name box and the day list and switches the base to Alter mode. Save inserts a record when no
' entry is chosen and updates the chosen one otherwise, then clears the screen and refills the
' list, so the next save starts a new record again. The shared Initializing flag stops
' RetrieveData from running while the list is being rebuilt.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports UtilityLibrary
Imports Landevel.Winforms
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms
Friend Class frmWeeklyOff
    Inherits MasterBaseNew
    Implements IDataEntry
    Implements IWindowID
    Implements IMultiUserSecurity

    Dim wOff As IWeeklyOff
    Dim view As IWeeklyOffView

    Private Enum ECol As Integer
        WeekName = 1
        IsAlternateOff = 2
        FirstWeek = 3
        SecondWeek = 4
    End Enum

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region "IDataEntry Memebers"

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return BELMEVEL.WID.Payroll.Masters.WeeklyOff
    End Function

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry

    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
        EmptyFill()
        MyBase.CreateNew()
        ' Clearing the selection after the base's own set-up makes the next Save insert a record
        ' rather than update one.
        cmbUnderView.SelectedIndex = -1
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        DeleteData()
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect

    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview

    End Sub

    Public Function Save() As Boolean Implements IDataEntry.Save
        Return SaveData()
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs

    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData

    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged

    End Sub

#Region "Other Private Procedures"

    Private Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String) As Boolean
        Return False
    End Function

    Private Sub FormatGrid()

    End Sub

    Private Sub FillCombo()

    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged
        ' Returns while the list is being refilled, or when the index has been set to -1 as
        ' FillList and CreateNew do, so neither of them loads a record.
        If Initializing OrElse cmbUnderView.SelectedIndex < 0 Then Return
        RetrieveData()
        ModeCA = eSaveModeType.Alter
        IsAddMode = False
    End Sub

    ''' <summary>A new weekly off: no name, no day chosen.</summary>
    Private Sub EmptyFill()
        TxtName.Text = ""
        ChkListDays.UnCheckAll()
    End Sub

    ''' <summary>Shows the weekly off chosen in the base's record list: its name, its days ticked.</summary>
    Private Sub RetrieveData()
        ' Rows(0) expects the chosen WeeklyOffID to still have a row in WeeklyOff.
        Dim row As DataRow = PayrollQuery.Table("SELECT DayName, Days FROM WeeklyOff WHERE WeeklyOffID = @P0", cmbUnderView.SelectedValue).Rows(0)
        ' Clearing first stops the days of the previously shown record from staying ticked.
        EmptyFill()
        TxtName.Text = Convert.ToString(row("DayName"))
        For Each day As String In Convert.ToString(row("Days")).Split(","c)
            ' An empty Days value splits into one empty piece, which this check skips; every other
            ' piece is matched to a list item by its exact text, so "Sunday,Saturday" ticks those
            ' two items.
            If day <> "" Then ChkListDays.SetItemChecked(ChkListDays.FindStringExact(day), True)
        Next
    End Sub

    ''' <summary>Removes the weekly off chosen in the record list.</summary>
    Private Sub DeleteData()
        PayrollQuery.Scalar("DELETE FROM WeeklyOff WHERE WeeklyOffID = @P0", cmbUnderView.SelectedValue)
        ' The name and days stay on screen; with the list refilled and no entry chosen, a Save
        ' that follows stores them as a new weekly off.
        FillList()
    End Sub

    ''' <summary>Lists the saved weekly offs in the base's record list, none chosen.</summary>
    Private Sub FillList()
        ' Set while the list is rebuilt, so the selection changes this causes do not load a
        ' record.
        Initializing = True
        FillUnderViewCombo("SELECT WeeklyOffID, DayName FROM WeeklyOff ORDER BY DayName", "DayName", "WeeklyOffID")
        cmbUnderView.SelectedIndex = -1
        Initializing = False
    End Sub

    ''' <summary>
    ''' Stores the weekly off under its name with the days chosen (WeeklyOff.Days, their names
    ''' comma-separated), or alters the one chosen in the record list; the screen goes on with a new one.
    ''' Nothing is saved without a name.
    ''' </summary>
    Private Function SaveData() As Boolean
        If TxtName.Text.Trim() = "" Then Return False
        ' The ticked items are joined as text: Sunday and Saturday ticked give "Sunday,Saturday",
        ' and no days ticked gives an empty string, which RetrieveData reads back as no days.
        Dim days As String = String.Join(",", ChkListDays.CheckedItems.Cast(Of Object)().Select(Function(d) CStr(d)))
        ' The chosen entry's value is its WeeklyOffID, which the update uses to find its row.
        If cmbUnderView.SelectedIndex < 0 Then
            PayrollQuery.Scalar("INSERT INTO WeeklyOff (DayName, Days) VALUES (@P0, @P1)", TxtName.Text.Trim(), days)
        Else
            PayrollQuery.Scalar("UPDATE WeeklyOff SET DayName = @P0, Days = @P1 WHERE WeeklyOffID = @P2", TxtName.Text.Trim(), days, cmbUnderView.SelectedValue)
        End If
        EmptyFill()
        FillList()
        Return True
    End Function

    Private Sub SetWeeklyOffDetails()


    End Sub

    Private Sub LockDays()

    End Sub

    Private Sub GetSelectedWeekDays()

    End Sub
#End Region

    Private Sub frmWeeklyOff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillList()
        MyBase.txtName.Visible = False
        pnlMasterName.Visible = True

    End Sub
    ''' <summary>
    ''' Like the ItemCheck and list Validating handlers, this has no Handles clause and runs
    ''' only once attached with AddHandler.
    ''' </summary>
    Private Sub TxtName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub FillWeeklyOffDetailsForSpecifiedDay(ByVal IsSelected As CheckState, ByVal WeekName As String)

    End Sub
    Private Sub ChkListDays_ItemCheck(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs)


    End Sub

    Private Sub ChkListDays_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub grd_CheckBoxClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CheckBoxClick

    End Sub


    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell


    End Sub


    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus

    End Sub

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
    End Function
#End Region
End Class
