' The form builds a run of recurring payment vouchers from one sample entry and saves them. Load
' fills the two ledger combos and the grid headers. The Generate click checks the inputs, then
' calls GenerateVouchers and SaveVouchers in that order. GenerateVouchers must come first because
' it rebuilds HolidayList, which the date walk reads, and fills DaysList, which the save step
' consumes. Dates run from From to To in random steps, holiday weekdays are skipped, the amount is
' split across the dates and the split is shown in the grid. Each row then becomes a
' DRADEREL.Payment that is saved and renumbered.
Imports DRADEREL.Common

Public Class frmRecurr
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds VoucherRow items in date order; a fresh list is created on each generation, so earlier
    ''' results are discarded.
    ''' </summary>
    Dim DaysList As ArrayList
    Dim HolidayList As ArrayList
    Dim vt As VoucherTypeDetails
    ''' <summary>
    ''' Is True only while the Generate click runs; the Finally clears it even when an exception
    ''' escapes.
    ''' </summary>
    Dim bGeneratingVouchers As Boolean

    Private Sub FillExpenseLedgerCombo()
        ' The member names must match the ID and Name columns of the query, so EditValue carries
        ' the ledger ID that SaveVouchers passes through CInt.
        cmbExpense.Properties.DisplayMember = "Name"
        cmbExpense.Properties.ValueMember = "ID"
        cmbExpense.Properties.DataSource = GetExpenseLedgerDataTable()
    End Sub
    Private Sub FillLedgerCombo()
        cmbLedger.Properties.DisplayMember = "Name"
        cmbLedger.Properties.ValueMember = "ID"
        cmbLedger.Properties.DataSource = GetLedgerDataTable()
    End Sub


    Private Sub frmRecurr_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmRecurr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillExpenseLedgerCombo()
        FillLedgerCombo()
        GridLoad()
    End Sub

    Protected Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)

    End Sub

    ''' <summary>The ledgers under expense groups (Nature 2), the expense of the sample entry.</summary>
    Private Function GetExpenseLedgerDataTable() As DataTable
        Return New DBMisc().GetDataTableSQL("SELECT l.ID, l.Name FROM LEDGER l INNER JOIN [Group] g ON g.GroupID = l.ParentID WHERE g.Nature = 2 ORDER BY l.Name")
    End Function
    ''' <summary>The cash and bank ledgers (Cash-in-hand, Bank Accounts, Bank OD A/c) the expense is paid from.</summary>
    Private Function GetLedgerDataTable() As DataTable
        Return New DBMisc().GetDataTableSQL("SELECT ID, Name FROM LEDGER WHERE ParentID IN (210, 220, 110) ORDER BY Name")
    End Function

    Private Function ValidateGrid(ByRef iRow As Integer, ByRef iCol As Integer, ByVal sValue As String) As Boolean

    End Function


    ''' <summary>The generated vouchers' grid: date, day, amount, narration.</summary>
    Private Sub GridLoad()
        ' Resetting RowCount clears earlier rows, so regenerating replaces the grid instead of
        ' appending to it.
        grd.RowCount = 0
        grd.ColCount = 4
        grd.SetHeaderName(1, "Date")
        grd.SetHeaderName(2, "Day")
        grd.SetHeaderName(3, "Amount")
        grd.SetHeaderName(4, "Narration")
        grd.SetColumnWidth(4, 200)
    End Sub

    Private Sub StyleHolidays(ByVal iRow As Integer)
    End Sub

    ''' <summary>
    ''' The vouchers of the range: a date every Min to Max days from From to To, holidays skipped,
    ''' the amount shared among them (the last takes what rounding leaves), shown in the grid.
    ''' </summary>
    Private Sub GenerateVouchers()
        FillHolidayList()
        DaysList = New ArrayList
        GenerateVoucherEntryRandomly()
        ' With no dates the method exits before GridLoad, so the grid keeps its earlier rows and
        ' the save step receives an empty list.
        If DaysList.Count = 0 Then Exit Sub
        Dim total As Decimal = CDec(txtBrAmount.Text)
        ' For example, 100 over 3 dates gives a share of 33.33, and the last row takes 100 - 66.66
        ' = 33.34, so the rows always add up to the total.
        Dim share As Decimal = Decimal.Round(total / DaysList.Count, 2)
        GridLoad()
        For i As Integer = 0 To DaysList.Count - 1
            Dim v As VoucherRow = CType(DaysList(i), VoucherRow)
            v.Amount = If(i = DaysList.Count - 1, total - share * (DaysList.Count - 1), share)
            v.Narration = txtNarration.Text
            grd.RowCount += 1
            ' Grid rows and columns are 1-based here, so list item i goes to row i+1.
            grd.SetText(i + 1, 1, v.VoucherDate.ToShortDateString())
            grd.SetText(i + 1, 2, v.VoucherDay)
            grd.SetText(i + 1, 3, v.Amount.ToString("0.00"))
            grd.SetText(i + 1, 4, v.Narration)
        Next
    End Sub
    Private Sub GenerateVoucherEntryRandomly()
        Dim d As Date = dtpFrom.DateTime.Date
        ' The range includes both ends, so From equal to To yields one date unless that weekday is
        ' a holiday.
        While d <= dtpTo.DateTime.Date
            ' A skipped holiday still serves as the base for the next gap, so skipping it does not
            ' shift the later dates.
            If Not HolidayList.Contains(d.DayOfWeek) Then DaysList.Add(New VoucherRow With {.VoucherDate = d, .VoucherDay = d.DayOfWeek.ToString()})
            d = d.AddDays(GetRandomValue())
        End While
    End Sub
    ''' <summary>A gap of days between Min and Max (both included).</summary>
    Private Function GetRandomValue() As Integer
        ' High is never below low, and both are lifted to at least 1, so every step moves forward
        ' and the loop ends.
        Dim low As Integer = CInt(txtMin.Value), high As Integer = Math.Max(CInt(txtMin.Value), CInt(txtMax.Value))
        ' The upper bound of Random.Next is exclusive, hence the +1. Min 2 and Max 4 give Next(2,
        ' 5), which yields 2, 3 or 4; Min 0 and Max 0 give Next(1, 2), which always yields 1.
        Return mRandom.Next(Math.Max(low, 1), Math.Max(high, 1) + 1)
    End Function
    ''' <summary>
    ''' Saves each generated voucher as a payment (007 Payment, on the first payment voucher type):
    ''' the expense debited and the cash or bank ledger credited with its amount.
    ''' </summary>
    Private Sub SaveVouchers(ByVal v As ArrayList)
        ' ISNULL turns an empty result into 0 instead of a null that CInt could not convert.
        Dim typeID As Integer = CInt(New DBMisc().ExecuteQueryReturnField("SELECT ISNULL(MIN(VoucherType_Id), 0) FROM VoucherType WHERE TypeOfVoucher = 9"))
        progressBar.Properties.Maximum = v.Count
        For Each row As VoucherRow In v
            ' The number is requested per row from that row's date and the voucher type.
            Dim p As New DRADEREL.Payment With {.VoucherTypeID = typeID, .VoucherNumber = Global.BELMEVEL.NumberingVoucher.GetNewVoucherNumber(row.VoucherDate, typeID), .VoucherDate = row.VoucherDate, .Narration = row.Narration}
            ' Both allocations carry the same amount, so each payment balances; IsDeemedPositive
            ' is the only field that tells the two sides apart.
            p.LIST_ACCOUNTINGALLOCATIONS.Add(New DRADEREL.AccountingAllocation With {.LedgerID = CInt(cmbExpense.EditValue), .LedgerName = cmbExpense.Text, .Amount = row.Amount, .IsDeemedPositive = True})
            p.LIST_ACCOUNTINGALLOCATIONS.Add(New DRADEREL.AccountingAllocation With {.LedgerID = CInt(cmbLedger.EditValue), .LedgerName = cmbLedger.Text, .Amount = row.Amount, .IsDeemedPositive = False})
            p.Save()
            ' Renumbering takes p.ID, so it must follow Save. Using disposes the numbering object
            ' after each voucher.
            Using numbering As New Global.BELMEVEL.NumberingVoucher()
                numbering.ReNumberVoucherWhenVoucherInsert(p.ID)
            End Using
            progressBar.PerformStep()
        Next
    End Sub
    ''' <summary>The weekdays checked as holidays.</summary>
    Private Sub FillHolidayList()
        HolidayList = New ArrayList
        For Each c As DevExpress.XtraEditors.CheckEdit In New DevExpress.XtraEditors.CheckEdit() {chkSunday, chkMonday, chkTuesday, chkWednesday, chkThursday, chkFriday, chkSaturday}
            ' The array runs from Sunday to Saturday to match DayOfWeek's values 0 to 6, so the
            ' index converts straight to a weekday.
            If c.Checked Then HolidayList.Add(CType(Array.IndexOf(New DevExpress.XtraEditors.CheckEdit() {chkSunday, chkMonday, chkTuesday, chkWednesday, chkThursday, chkFriday, chkSaturday}, c), DayOfWeek))
        Next
    End Sub
    ''' <summary>
    ''' A single Random is shared by the form, so gaps drawn in quick succession do not repeat from
    ''' the same time-based seed.
    ''' </summary>
    Private ReadOnly mRandom As New Random

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Int32, ByRef colIndex As Int32, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)


    End Sub

    ''' <summary>Generates the vouchers of the sample entry over the range and saves them; a missing ledger, amount or range is reported.</summary>
    Private Sub cmdGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerate.Click
        ' Generation is refused unless both ledgers are chosen, the amount parses as a number and
        ' To is not before From.
        If cmbExpense.EditValue Is Nothing OrElse cmbLedger.EditValue Is Nothing OrElse Not IsNumeric(txtBrAmount.Text) OrElse dtpTo.DateTime.Date < dtpFrom.DateTime.Date Then
            MessageBox.Show(Me, "Choose the expense and the ledger, the amount and the dates.", Text)
            Exit Sub
        End If
        bGeneratingVouchers = True
        Try
            GenerateVouchers()
            SaveVouchers(DaysList)
        Catch ex As ApplicationException
            MessageBox.Show(Me, ex.Message, Text)
        Finally
            bGeneratingVouchers = False
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    Private Sub grd_ValidateCell1(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

    End Sub

    Private Sub txtBrAmount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBrAmount.Validating
    End Sub

    Private Sub cmbExpense_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cmbLedger_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
End Class

''' <summary>
''' The date and weekday name are set during the date walk; the amount and narration are set when
''' the total is split.
''' </summary>
Public Class VoucherRow
    Public VoucherDate As DateTime
    Public VoucherDay As String
    Public Amount As Decimal
    Public Narration As String
End Class
Public Class RecurrParameters
    Public VoucherList As ArrayList
    Public fromDate As DateTime
    Public toDate As Date
    Public AmountToAllocate As Decimal
End Class
