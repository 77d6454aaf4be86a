''' <summary>
''' The loan repayment statement: the employee loans sanctioned in the period and their repayment
''' schedules. Friend, so only code in this assembly can create the report; other code reaches it through
''' IReport.
''' </summary>
Friend Class rptEmployeeLoanDetails
    Implements IReport
    Private mDisplayOptions As IParamGeneral
    Dim MastersReport As Boolean
    Private mOptions As IReportOptions

    ''' <summary>
    ''' MastersReport is True when the argument is omitted. The constructor gives the report its own
    ''' options so it can run before any caller assigns Options. The caption comes from Name(), and
    ''' the period runs from 1 January to 31 December of the year Today falls in.
    ''' </summary>
    Sub New(Optional ByVal MastersReport As Boolean = True)
        Me.MastersReport = MastersReport
        mOptions = New ReportOptions With {.ReportCaption = Name(), .StartDate = New Date(Today.Year, 1, 1), .EndDate = New Date(Today.Year, 12, 31)}
    End Sub

    ''' <summary>
    ''' Assigning Options replaces the constructor's defaults outright. GetReport reads mOptions
    ''' directly, so assigning Nothing makes the next GetReport throw NullReferenceException.
    ''' </summary>
    Public Property Options() As IReportOptions
        Get
            Return mOptions
        End Get
        Set(ByVal value As IReportOptions)
            mOptions = value
        End Set
    End Property

    Public ReadOnly Property Context() As IServiceProvider Implements IReport.Context
        Get
            Return New ReportContext(Options)
        End Get
    End Property

    ''' <summary>
    ''' Each read re-runs both loan queries, so a caller reading DataSource twice gets two
    ''' independent DataSets.
    ''' </summary>
    Public ReadOnly Property DataSource() As Object Implements IReport.DataSource
        Get
            Return GetReport()
        End Get
    End Property

    Public Function GetReport() As System.Data.DataSet Implements IReport.GetReport
        Dim ds As New DataSet("LoanRepayment")
        ' fromDate drops any time of day from StartDate, and toDate becomes the last second of the
        ' EndDate day. With EndDate on 31 December, toDate is 31 December 23:59:59, so a
        ' SanctionDate with a time on that final day still passes "<= @P1".
        Dim fromDate As Date = mOptions.StartDate.Date, toDate As Date = mOptions.EndDate.Date.AddDays(1).AddSeconds(-1)
        ' Repaid sums only repayment rows with IsPaid = 1, and a loan with no paid rows gets NULL
        ' from the subquery, not 0. The LEFT JOINs keep loans whose employee or loan type is
        ' missing, with blank names. @P0 and @P1 receive fromDate and toDate in argument order.
        Dim loans As DataTable = PayrollQuery.Table("SELECT l.EmployeeLoanID, e.FullName AS Employee, m.LoanName AS Loan, l.SanctionDate AS [Sanction Date], l.LoanAmount AS Amount, l.NoOfInstallment AS Installments, l.InterestRate AS [Interest Rate], l.TotalAmount AS Total, (SELECT SUM(r.Amount) FROM LoanRepaymentTbl r WHERE r.EmployeeLoanID = l.EmployeeLoanID AND r.IsPaid = 1) AS Repaid FROM EmployeeLoan l LEFT JOIN EmployeeMaster e ON e.EmpID = l.EmployeeID LEFT JOIN LoanMaster m ON m.LoanID = l.LoanID WHERE l.SanctionDate >= @P0 AND l.SanctionDate <= @P1 ORDER BY e.FullName", fromDate, toDate)
        loans.TableName = "Loans"
        ' Balance is a DataTable expression column worked out as Total minus Repaid, with NULL
        ' Repaid counted as 0. For example, Total 12000 and Repaid 4500 gives 7500, and a loan
        ' with nothing paid shows its full Total.
        loans.Columns.Add("Balance", GetType(Decimal), "Total - ISNULL(Repaid, 0)")
        ' This query uses the same sanction-date filter as the loans query, so every schedule row
        ' belongs to a loan in the Loans table. It returns paid and unpaid instalments alike,
        ' ordered so each loan's instalments are contiguous and ascending.
        Dim repayments As DataTable = PayrollQuery.Table("SELECT r.EmployeeLoanID, r.InstallmentNo AS Installment, r.RepayDate AS [Date], r.Principal, r.Interest, r.Amount, r.IsPaid AS Paid FROM LoanRepaymentTbl r JOIN EmployeeLoan l ON l.EmployeeLoanID = r.EmployeeLoanID WHERE l.SanctionDate >= @P0 AND l.SanctionDate <= @P1 ORDER BY r.EmployeeLoanID, r.InstallmentNo", fromDate, toDate)
        repayments.TableName = "Repayments"
        ' The two tables share EmployeeLoanID, but no DataRelation is added between them here.
        ds.Tables.Add(loans)
        ds.Tables.Add(repayments)
        Return ds
    End Function

    Public Function GetViewsList() As System.Collections.IList Implements IReport.GetViewsList
        ' The report offers a single view, named "Default".
        Return New String() {"Default"}
    End Function

    Public Function Name() As String Implements IReport.Name
        Return "Loan Repayment Statement"
    End Function

    Public Function Section() As String Implements IReport.Section
        Return "Payroll"
    End Function

    Public Function UniqueIdentifier() As String Implements IReport.UniqueIdentifier
        Return BELMEVEL.WID.Payroll.Reports.LoanRepayment
    End Function
End Class
