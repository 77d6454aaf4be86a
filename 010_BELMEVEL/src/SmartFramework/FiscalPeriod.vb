Namespace SmartFramework.Schema
    ''' <summary>
    ''' One accounting period of the company (tblAccountingPeriods): its number, name, start and
    ''' end. All lists every period with its row ID as ID.
    ''' </summary>
    Public Class FiscalPeriod
        Private ReadOnly mID As Integer
        Public FiscalPeriodID As Integer
        Public FiscalPeriod As String
        Public StartDate As String
        Public EndDate As String

        Public Shared Function All() As DataTable
            Return cDBMisc.GetDataTableSQL("SELECT AccountingPeriodID AS ID, FiscalPeriodID, FiscalPeriod, StartDate, EndDate FROM tblAccountingPeriods ORDER BY FiscalPeriodID")
        End Function

        ''' <summary>The period with that row ID, as stored.</summary>
        Public Sub New(ByVal ID As Integer)
            mID = ID
            Dim dt As DataTable = cDBMisc.GetDataTableSQL("SELECT FiscalPeriodID, FiscalPeriod, StartDate, EndDate FROM tblAccountingPeriods WHERE AccountingPeriodID = @p0", ID)
            If dt.Rows.Count = 0 Then Exit Sub
            FiscalPeriodID = CInt(dt.Rows(0)("FiscalPeriodID"))
            FiscalPeriod = CStr(If(IsDBNull(dt.Rows(0)("FiscalPeriod")), "", dt.Rows(0)("FiscalPeriod")))
            StartDate = CStr(If(IsDBNull(dt.Rows(0)("StartDate")), "", dt.Rows(0)("StartDate")))
            EndDate = CStr(If(IsDBNull(dt.Rows(0)("EndDate")), "", dt.Rows(0)("EndDate")))
        End Sub

        ''' <summary>Stores the period's number, name and dates.</summary>
        Public Sub save()
            cDBMisc.ExecSQLQuery("UPDATE tblAccountingPeriods SET FiscalPeriodID = @p0, FiscalPeriod = @p1, StartDate = @p2, EndDate = @p3 WHERE AccountingPeriodID = @p4",
                                 FiscalPeriodID, FiscalPeriod, If(StartDate = "", CObj(DBNull.Value), CDate(StartDate)), If(EndDate = "", CObj(DBNull.Value), CDate(EndDate)), mID)
        End Sub
    End Class
End Namespace
