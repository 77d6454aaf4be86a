''' <summary>
''' Lists every grade in the Grade table, sorted by grade, as a one-column DataSet under the Payroll
''' section with the name "Grades". DataSource calls GetReport on every read, so each access queries
''' the database again. Context wraps whatever Options returns in a fresh ReportContext each time.
''' PayrollQuery.Rows supplies the DataSet, and its row order is the SELECT's ORDER BY.
''' </summary>
Friend Class rptGrade
    Implements IReport
    Private mDisplayOptions As IParamGeneral

    Public Sub New()
    End Sub

    Public Property Options() As IReportOptions
        Get
        End Get
        Set(ByVal value As IReportOptions)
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

    ''' <summary>The list's rows, as the master-list window shows them.</summary>
    Public Function GetReport() As System.Data.DataSet Implements IReport.GetReport
        Return PayrollQuery.Rows("SELECT Grade FROM Grade ORDER BY Grade")
    End Function

    Public Function GetViewsList() As System.Collections.IList Implements IReport.GetViewsList
    End Function

    Public Function Name() As String Implements IReport.Name
        Return "Grades"
    End Function

    Public Function Section() As String Implements IReport.Section
        Return "Payroll"
    End Function

    Public Function UniqueIdentifier() As String Implements IReport.UniqueIdentifier

    End Function
End Class
