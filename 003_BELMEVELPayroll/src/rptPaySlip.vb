''' <summary>
''' The pay slips of a period (its options' StartDate to EndDate, the current month at first): for
''' each employee working in it, his paid days of the period's days, a line per head with its
''' earning or deduction (PaymentHeadFactory.CreatePaymentHeadTable), and his net pay.
''' </summary>
Friend Class rptPaySlip
    Implements IReport

    ''' <summary>
    ''' Kept as plain IReportOptions, so the setter takes any options; GetReport reads only
    ''' StartDate and EndDate.
    ''' </summary>
    Private mDisplayOptions As IReportOptions

    Public Sub New()
        ' Defaults to the current month as the pay sheet does: the first of the month through,
        ' below, its last day.
        mDisplayOptions = New ParamPaysheet With {.ReportCaption = Name(), .StartDate = Today.AddDays(1 - Today.Day)}
        mDisplayOptions.EndDate = mDisplayOptions.StartDate.AddMonths(1).AddDays(-1)
    End Sub

    Public Property Options() As IReportOptions
        Get
            Return mDisplayOptions
        End Get
        Set(ByVal value As IReportOptions)
            mDisplayOptions = value
        End Set
    End Property

    Public ReadOnly Property Context() As IServiceProvider Implements IReport.Context
        Get
            Return New ReportContext(Options)
        End Get
    End Property

    Public ReadOnly Property DataSource() As Object Implements IReport.DataSource
        Get
            Return GetReport()
        End Get
    End Property

    Public Function GetReport() As System.Data.DataSet Implements IReport.GetReport
        Dim factory As New PaymentHeadFactory
        Dim fromDate As Date = mDisplayOptions.StartDate, toDate As Date = mDisplayOptions.EndDate
        Dim slip As New DataTable("PaySlip")
        slip.Columns.Add("Employee", GetType(String))
        slip.Columns.Add("Particulars", GetType(String))
        slip.Columns.Add("Earnings", GetType(Decimal))
        slip.Columns.Add("Deductions", GetType(Decimal))
        ' Same period filter as the pay sheet (toDate for @P0, fromDate for @P1), without the
        ' designation and category joins.
        Dim employees As DataTable = PayrollQuery.Table("SELECT EmpID, EmployeeID, FullName FROM EmployeeMaster WHERE (JoinDate IS NULL OR JoinDate <= @P0) AND (LeftDate IS NULL OR LeftDate >= @P1) ORDER BY FullName", toDate, fromDate)
        For Each emp As DataRow In employees.Rows
            ' The label repeated on every row of the employee's slip: his name, plus the employee
            ' number in parentheses when it is not NULL.
            Dim name As String = CStr(emp("FullName")) & If(IsDBNull(emp("EmployeeID")), "", " (" & CStr(emp("EmployeeID")) & ")")
            ' Each slip opens with a text-only row. Paid days show up to two decimals with "0.##"
            ' (25.5 stays 25.5, 26.00 shows 26), set against the inclusive count of the period's
            ' days, as in "Paid days 26 of 30".
            slip.Rows.Add(name, "Paid days " & factory.GetPaidDays(CInt(emp("EmpID")), fromDate, toDate).ToString("0.##") & " of " & ((toDate.Date - fromDate.Date).TotalDays + 1).ToString(), DBNull.Value, DBNull.Value)
            Dim earnings As Decimal = 0D, deductions As Decimal = 0D
            For Each head As DataRow In factory.CreatePaymentHeadTable(CInt(emp("EmpID")), fromDate, toDate).Rows
                ' A deduction head fills only the Deductions column and any other head only
                ' Earnings, leaving the other cell DBNull.
                If CInt(head("HeadType")) = Enums.ePaymentHeadType.Deduction Then
                    slip.Rows.Add(name, head("PaymentHead"), DBNull.Value, head("Amount"))
                    deductions += CDec(head("Amount"))
                Else
                    slip.Rows.Add(name, head("PaymentHead"), head("Amount"), DBNull.Value)
                    earnings += CDec(head("Amount"))
                End If
            Next
            ' The closing rows: Total carries both sums and Net Pay their difference, so earnings
            ' of 1000 and deductions of 150 give 850.
            slip.Rows.Add(name, "Total", earnings, deductions)
            slip.Rows.Add(name, "Net Pay", earnings - deductions, DBNull.Value)
        Next
        Dim ds As New DataSet("PaySlip")
        ds.Tables.Add(slip)
        Return ds
    End Function

    Public Function GetViewsList() As System.Collections.IList Implements IReport.GetViewsList
        Return New String() {"Default"}
    End Function

    Public Function Name() As String Implements IReport.Name
        Return "Pay Slip"
    End Function

    Public Function Section() As String Implements IReport.Section
        Return "Payroll"
    End Function

    Public Function UniqueIdentifier() As String Implements IReport.UniqueIdentifier
        Return BELMEVEL.WID.Payroll.Others.PaySlipTest
    End Function
End Class
