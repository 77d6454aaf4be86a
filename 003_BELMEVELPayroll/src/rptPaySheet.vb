''' <summary>
''' The pay sheet of a period (its options' StartDate to EndDate, the current month at first): a row
''' per employee working in it with his days, paid days, the amount of each head
''' (PaymentHeadFactory.CreatePaymentHeadTable), gross earnings, deductions and net pay.
''' </summary>
Friend Class rptPaySheet
    Implements IReport

    ''' <summary>
    ''' Typed as IParamPaySheet, so the Options setter narrows whatever it receives to that
    ''' interface; GetReport reads StartDate and EndDate from it.
    ''' </summary>
    Private mDisplayOptions As IParamPaySheet

    Public Sub New()
        ' Today.AddDays(1 - Today.Day) is the first day of this month: on day 17 it adds -16.
        ' Name() becomes the report caption.
        mDisplayOptions = New ParamPaysheet With {.ReportCaption = Name(), .StartDate = Today.AddDays(1 - Today.Day)}
        ' One month after the start, less a day, is the month's last day: from day 1 of a 30-day
        ' month, AddMonths(1) lands on day 1 of the next, minus one gives day 30.
        mDisplayOptions.EndDate = mDisplayOptions.StartDate.AddMonths(1).AddDays(-1)
    End Sub

    Public Property Options() As IReportOptions
        Get
            Return mDisplayOptions
        End Get
        Set(ByVal value As IReportOptions)
            ' CType throws InvalidCastException for options that are not IParamPaySheet.
            mDisplayOptions = CType(value, IParamPaySheet)
        End Set
    End Property

    Public ReadOnly Property Context() As IServiceProvider Implements IReport.Context
        Get
            Return New ReportContext(Options)
        End Get
    End Property

    Public ReadOnly Property DataSource() As Object Implements IReport.DataSource
        Get
            ' Every read runs GetReport again, so each access queries the database anew.
            Return GetReport()
        End Get
    End Property

    Public Function GetReport() As System.Data.DataSet Implements IReport.GetReport
        Dim factory As New PaymentHeadFactory
        Dim fromDate As Date = mDisplayOptions.StartDate, toDate As Date = mDisplayOptions.EndDate
        Dim sheet As New DataTable("PaySheet")
        sheet.Columns.Add("EmpID", GetType(Integer))
        sheet.Columns.Add("Employee No", GetType(String))
        sheet.Columns.Add("Employee", GetType(String))
        sheet.Columns.Add("Designation", GetType(String))
        sheet.Columns.Add("Category", GetType(String))
        sheet.Columns.Add("Days", GetType(Decimal))
        sheet.Columns.Add("Paid Days", GetType(Decimal))
        Dim totals() As String = {"Gross", "Deductions", "Net Pay"}
        For Each total As String In totals
            sheet.Columns.Add(total, GetType(Decimal))
        Next
        ' toDate is passed first for @P0 and fromDate for @P1: an employee is listed if he joined
        ' by the period's end and had not left before its start, a NULL date counting as no limit;
        ' the left joins keep employees without designation or category, with DBNull in those
        ' cells.
        Dim employees As DataTable = PayrollQuery.Table("SELECT e.EmpID, e.EmployeeID, e.FullName, d.Designation, c.Category FROM EmployeeMaster e LEFT JOIN Designation d ON d.DesignationID = e.DesignationID LEFT JOIN Category c ON c.CategoryID = e.CategoryID WHERE (e.JoinDate IS NULL OR e.JoinDate <= @P0) AND (e.LeftDate IS NULL OR e.LeftDate >= @P1) ORDER BY e.FullName", toDate, fromDate)
        For Each emp As DataRow In employees.Rows
            Dim heads As DataTable = factory.CreatePaymentHeadTable(CInt(emp("EmpID")), fromDate, toDate)
            Dim row As DataRow = sheet.NewRow()
            row("EmpID") = emp("EmpID")
            row("Employee No") = emp("EmployeeID")
            row("Employee") = emp("FullName")
            row("Designation") = emp("Designation")
            row("Category") = emp("Category")
            ' Calendar days of the period with both ends counted, the same for every employee: day
            ' 1 to day 30 gives 29 + 1 = 30.
            row("Days") = CDec((toDate.Date - fromDate.Date).TotalDays + 1)
            row("Paid Days") = factory.GetPaidDays(CInt(emp("EmpID")), fromDate, toDate)
            Dim gross As Decimal = 0D, deductions As Decimal = 0D
            For Each head As DataRow In heads.Rows
                Dim column As String = CStr(head("PaymentHead"))
                ' A head's column is made the first time any employee has it, and rows added
                ' earlier keep DBNull in it. The new column's ordinal is the count less one less
                ' the three totals: with 10 columns, adding the 11th puts it at 7, just before
                ' Gross.
                If Not sheet.Columns.Contains(column) Then
                    ' Gross, deductions and net pay stay the last columns, after every head.
                    sheet.Columns.Add(column, GetType(Decimal)).SetOrdinal(sheet.Columns.Count - 1 - totals.Length)
                End If
                row(column) = head("Amount")
                ' Only Deduction heads add to deductions; every other head type adds to gross, and
                ' net pay is their difference.
                If CInt(head("HeadType")) = Enums.ePaymentHeadType.Deduction Then deductions += CDec(head("Amount")) Else gross += CDec(head("Amount"))
            Next
            row("Gross") = gross
            row("Deductions") = deductions
            row("Net Pay") = gross - deductions
            sheet.Rows.Add(row)
        Next
        Dim ds As New DataSet("PaySheet")
        ds.Tables.Add(sheet)
        Return ds
    End Function

    Public Function GetViewsList() As System.Collections.IList Implements IReport.GetViewsList
        Return New String() {"Default"}
    End Function

    Public Function Name() As String Implements IReport.Name
        Return "Pay Sheet"
    End Function

    Public Function Section() As String Implements IReport.Section
        Return "Payroll"
    End Function

    Public Function UniqueIdentifier() As String Implements IReport.UniqueIdentifier
        Return BELMEVEL.WID.Payroll.Reports.PaySheet
    End Function
End Class
