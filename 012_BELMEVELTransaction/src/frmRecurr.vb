Imports DRADEREL.Common

''' <summary>
''' Form that turns one sample expense entry into vouchers spread over a date range, using the
''' minimum and maximum day gaps and the holiday weekdays set on the form. The gap spinners accept
''' whole numbers from 1 to 365.
''' </summary>
Public Class frmRecurr
    Inherits DevExpress.XtraEditors.XtraForm

    Dim DaysList As ArrayList
    Dim HolidayList As ArrayList
    Dim vt As VoucherTypeDetails
    Dim bGeneratingVouchers As Boolean

    Private Sub FillExpenseLedgerCombo()


    End Sub

    Private Sub FillLedgerCombo()

    End Sub


    Private Sub frmRecurr_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmRecurr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Protected Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)

    End Sub

    Private Function GetExpenseLedgerDataTable() As DataTable

    End Function

    Private Function GetLedgerDataTable() As DataTable
    End Function

    Private Function ValidateGrid(ByRef iRow As Integer, ByRef iCol As Integer, ByVal sValue As String) As Boolean

    End Function


    Private Sub GridLoad()
    End Sub

    Private Sub StyleHolidays(ByVal iRow As Integer)
    End Sub

    Private Sub GenerateVouchers()
    End Sub

    Private Sub GenerateVoucherEntryRandomly()


    End Sub

    Private Function GetRandomValue() As Integer

    End Function

    Private Sub SaveVouchers(ByVal v As ArrayList)
    End Sub

    Private Sub FillHolidayList()

    End Sub

    ''' <summary>
    ''' InitializeComponent creates every control, so nothing may touch a control before it runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Int32, ByRef colIndex As Int32, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)


    End Sub

    Private Sub cmdGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerate.Click


    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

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
''' One generated voucher; the narration box limits typed text to 255 characters.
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
    ''' <summary>
    ''' Date is the Visual Basic alias of DateTime, so both ends of the range have the same type.
    ''' </summary>
    Public toDate As Date
    Public AmountToAllocate As Decimal
End Class
