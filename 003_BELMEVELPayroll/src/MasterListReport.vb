''' <summary>
''' A payroll master list without a report class of its own (PayrollFactory.GetReport): the rows of
''' its query, shown in the master-list window.
''' </summary>
Friend Class MasterListReport
    Implements IReport

    Private ReadOnly mName As String
    Private ReadOnly mSql As String

    Public Sub New(ByVal name As String, ByVal sql As String)
        mName = name
        mSql = sql
    End Sub

    ''' <summary>
    ''' A new context is built on each read, captioned with the list's name.
    ''' </summary>
    Public ReadOnly Property Context() As IServiceProvider Implements IReport.Context
        Get
            Return New ReportContext(New ReportOptions With {.ReportCaption = mName})
        End Get
    End Property

    ''' <summary>
    ''' Each read runs the query again through GetReport, so reading it twice queries the database
    ''' twice.
    ''' </summary>
    Public ReadOnly Property DataSource() As Object Implements IReport.DataSource
        Get
            Return GetReport()
        End Get
    End Property

    Public Function GetReport() As DataSet Implements IReport.GetReport
        Return PayrollQuery.Rows(mSql)
    End Function

    Public Function GetViewsList() As IList Implements IReport.GetViewsList
        ' Only the single view "Default" is offered.
        Return New String() {"Default"}
    End Function

    Public Function Name() As String Implements IReport.Name
        Return mName
    End Function

    Public Function Section() As String Implements IReport.Section
        Return "Payroll"
    End Function

    Public Function UniqueIdentifier() As String Implements IReport.UniqueIdentifier
        ' Every master list returns the same identifier, so only Name tells one list from another.
        Return BELMEVEL.WID.Payroll.Reports.Masters
    End Function
End Class
