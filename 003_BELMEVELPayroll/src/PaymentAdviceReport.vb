Imports DevExpress.XtraReports.UI

''' <summary>
''' The payment advice of a month (its options' StartDate to EndDate, the current month at first):
''' for the bank, the net pay of each employee paid on the month's pay sheet, with his account
''' number, and their total.
''' </summary>
Partial Public Class PaymentAdviceReport
    Implements ISmartReport

    Public Sub New()
        InitializeComponent()
        Options = New ParamPaymentAdvice With {.StartDate = Today.AddDays(1 - Today.Day)}
        Options.EndDate = Options.StartDate.AddMonths(1).AddDays(-1)
    End Sub

    Public Property Options() As ParamPaymentAdvice Implements ISmartReport.Options

    ''' <summary>
    ''' Fills PaymentAdvice from the pay sheet of the options' period: a row (S.No in order) per
    ''' employee with a net pay, his account number from the employee.
    ''' </summary>
    Public Function GetReportDataset() As DataSet Implements ISmartReport.GetReportDataset
        Dim sheet As New rptPaySheet With {.Options = New ParamPaysheet With {.StartDate = Options.StartDate, .EndDate = Options.EndDate}}
        PaymentAdviceDataset.PaymentAdvice.Clear()
        For Each row As DataRow In sheet.GetReport().Tables(0).Rows
            If CDec(row("Net Pay")) <= 0 Then Continue For
            Dim account As Object = PayrollQuery.Scalar("SELECT AccountNo FROM EmployeeMaster WHERE EmpID = @P0", row("EmpID"))
            PaymentAdviceDataset.PaymentAdvice.AddPaymentAdviceRow(PaymentAdviceDataset.PaymentAdvice.Count + 1, CLng(row("EmpID")), CStr(row("Employee")), If(IsDBNull(account), "", CStr(account)), CDbl(row("Net Pay")))
        Next
        Return PaymentAdviceDataset
    End Function

    ''' <summary>
    ''' Lays the advice out as its document is made: the month, then a line of captions and a line per
    ''' employee (S.No, name, account number, amount), then the total.
    ''' </summary>
    Private Sub PaymentAdviceReport_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblSubject.Text = "Salaries for " & Options.StartDate.ToString("MMMM yyyy")
        Detail.Controls.Clear()
        Total.Controls.Clear()
        AddLine(Detail, "S.No", "Employee", "Account No", "Amount")
        For Each row As PaymentAdviceDataset.PaymentAdviceRow In PaymentAdviceDataset.PaymentAdvice.Rows
            AddLine(Detail, CStr(row.SNo), row.EmpName, row.AccountNo, row.Amount.ToString("N2"))
        Next
        Dim sum As Object = PaymentAdviceDataset.PaymentAdvice.Compute("SUM(Amount)", "")
        AddLine(Total, "", "Total", "", If(IsDBNull(sum), 0D, CDec(sum)).ToString("N2"))
    End Sub

    ''' <summary>Adds a line of four labels (S.No, employee, account number, amount) at the foot of band.</summary>
    Private Shared Sub AddLine(ByVal band As Band, ByVal ParamArray texts() As String)
        Dim lefts() As Single = {0, 60, 330, 500}, widths() As Single = {60, 270, 170, 150}
        For i As Integer = 0 To texts.Length - 1
            band.Controls.Add(New XRLabel With {.Text = texts(i), .LocationFloat = New DevExpress.Utils.PointFloat(lefts(i), band.Height), .SizeF = New System.Drawing.SizeF(widths(i), 20)})
        Next
        band.Height += 20
    End Sub

    Public Function GetReport() As XtraReport Implements ISmartReport.GetReport
        Return Me
    End Function

    Public Sub FinalizeData() Implements ISmartReport.FinalizeData
    End Sub

    Public ReadOnly Property ReportName() As String Implements ISmartReport.ReportName
        Get
            Return "Payment Advice"
        End Get
    End Property

    Public ReadOnly Property AllowDesign() As Boolean Implements ISmartReport.AllowDesign
        Get
            Return False
        End Get
    End Property

    Public Sub PrintPaySheet(ByVal id As Object) Implements ISmartReport.PrintPaySheet
    End Sub

    Public Sub Customize() Implements ISmartReport.Customize
    End Sub

    Private ReadOnly Property SmartPrintingSystem() As DevExpress.XtraPrinting.PrintingSystem Implements ISmartReport.PrintingSystem
        Get
            Return PrintingSystem
        End Get
    End Property

    Private ReadOnly Property SmartParameters() As DevExpress.XtraReports.Parameters.ParameterCollection Implements ISmartReport.Parameters
        Get
            Return Parameters
        End Get
    End Property

    Private Sub CreateSmartDocument() Implements ISmartReport.CreateDocument
        CreateDocument()
    End Sub

    Private Function ListName() As String Implements ISmartList.Name
        Return ReportName
    End Function

    Private Function Section() As String Implements ISmartList.Section
        Return "Payroll"
    End Function

    Private Function UniqueIdentifier() As String Implements ISmartList.UniqueIdentifier
        Return BELMEVEL.WID.Payroll.Reports.PaymentAdvice
    End Function

    Private Function GetViewsList() As System.Collections.IList Implements ISmartList.GetViewsList
        Return New String() {"Default"}
    End Function

End Class
