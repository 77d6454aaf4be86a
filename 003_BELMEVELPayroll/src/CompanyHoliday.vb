' Reads, adds and removes company holidays for an ICompanyHolidayView, which carries both the
' inputs and the results of each call. Every public method hands its SQL work to Run, which opens
' a new company connection for each call. Reads go through Query, which fills a DataTable from the
' shared SelectSql join of date rows to their holiday. A holiday is written master first and then
' date, because the date row needs the master's new key. Delete removes a date and then any
' holiday that has no date left.
Imports System.Data.SqlClient

''' <summary>
''' Business layer of the company holiday calendar (ICompanyHoliday): a holiday is a HolidayMaster
''' row (description, paid flag, number of days) and its date a HolidayDetl row. Each call clears
''' the view's error first and, when it fails, leaves ErrorOcurred and ErrorDescription on it.
''' </summary>
Public Class CompanyHoliday
    Implements ICompanyHoliday

    ''' <summary>
    ''' Each result row is one date joined to its holiday, so a holiday with several dates appears
    ''' once per date; ID is the date row's key and HolidayMasterID the holiday's.
    ''' </summary>
    Private Const SelectSql As String = "SELECT d.ID, d.HolidayMasterID, d.HolidayDate, m.Description, d.ISCompanyHoliday, m.IsPaidHoliday, m.TotalDays FROM HolidayDetl d INNER JOIN HolidayMaster m ON m.ID = d.HolidayMasterID"

    Public Sub Load(ByVal v As ICompanyHolidayView) Implements ICompanyHoliday.Load
        Run(v, Sub(cn)
                   If v.ID Is Nothing Then Return
                   Dim t As DataTable = Query(cn, SelectSql & " WHERE d.ID = @ID", New SqlParameter("@ID", v.ID))
                   ' An ID with no matching row is cleared to Nothing so the caller can tell the
                   ' date is gone; a null paid flag or day count would throw in the conversions
                   ' below and reach the view through Run as an error.
                   If t.Rows.Count = 0 Then
                       v.ID = Nothing
                       Return
                   End If
                   Dim r As DataRow = t.Rows(0)
                   v.HolidayID = r("HolidayMasterID")
                   v.HolidayDate = CDate(r("HolidayDate"))
                   v.Description = r("Description").ToString
                   v.IsCompanyHoliday = CInt(r("ISCompanyHoliday"))
                   v.IsPaidHoliday = CBool(r("IsPaidHoliday"))
                   v.TotalDays = CInt(r("TotalDays"))
               End Sub)
    End Sub

    Public Sub LoadCollection(ByVal v As ICompanyHolidayView) Implements ICompanyHoliday.LoadCollection
        Run(v, Sub(cn) v.DataSource = Query(cn, SelectSql & " ORDER BY d.HolidayDate"))
    End Sub

    Public Sub Insert(ByVal v As ICompanyHolidayView) Implements ICompanyHoliday.Insert
        Run(v, Sub(cn)
                   Dim cmd As New SqlCommand("INSERT INTO HolidayMaster (Description, IsPaidHoliday, TotalDays, ModifiedDate) VALUES (@Description, @IsPaidHoliday, @TotalDays, @ModifiedDate); SELECT SCOPE_IDENTITY()", cn)
                   cmd.Parameters.AddWithValue("@Description", v.Description)
                   cmd.Parameters.AddWithValue("@IsPaidHoliday", v.IsPaidHoliday)
                   cmd.Parameters.AddWithValue("@TotalDays", v.TotalDays)
                   cmd.Parameters.AddWithValue("@ModifiedDate", v.ModifiedDate)
                   ' SCOPE_IDENTITY returns the master's new key, which the date row below must
                   ' reference, so the master insert has to come first.
                   v.HolidayID = CInt(cmd.ExecuteScalar())
                   cmd = New SqlCommand("INSERT INTO HolidayDetl (HolidayMasterID, HolidayDate, ISCompanyHoliday) VALUES (@HolidayMasterID, @HolidayDate, @ISCompanyHoliday); SELECT SCOPE_IDENTITY()", cn)
                   cmd.Parameters.AddWithValue("@HolidayMasterID", v.HolidayID)
                   cmd.Parameters.AddWithValue("@HolidayDate", v.HolidayDate.Date)
                   cmd.Parameters.AddWithValue("@ISCompanyHoliday", v.IsCompanyHoliday)
                   v.ID = CInt(cmd.ExecuteScalar())
               End Sub)
    End Sub

    ''' <summary>Deletes the date v.ID, and its holiday when no other date is left to it.</summary>
    Public Sub Delete(ByVal v As ICompanyHolidayView) Implements ICompanyHoliday.Delete
        Run(v, Sub(cn)
                   ' The second statement removes every holiday with no date left, not only the
                   ' one v.ID belonged to.
                   Dim cmd As New SqlCommand("DELETE FROM HolidayDetl WHERE ID = @ID; DELETE FROM HolidayMaster WHERE ID NOT IN (SELECT HolidayMasterID FROM HolidayDetl)", cn)
                   cmd.Parameters.AddWithValue("@ID", v.ID)
                   cmd.ExecuteNonQuery()
               End Sub)
    End Sub

    Private Shared Function Query(ByVal cn As SqlConnection, ByVal sql As String, ByVal ParamArray parameters() As SqlParameter) As DataTable
        Dim t As New DataTable
        Using da As New SqlDataAdapter(New SqlCommand(sql, cn))
            da.SelectCommand.Parameters.AddRange(parameters)
            da.Fill(t)
        End Using
        Return t
    End Function

    ''' <summary>Runs work on an open company connection, reporting its failure on v.</summary>
    Private Shared Sub Run(ByVal v As ICompanyHolidayView, ByVal work As Action(Of SqlConnection))
        ' Clearing first keeps an earlier call's failure from showing on this one; on failure only
        ' the exception's message is kept.
        v.ErrorOcurred = False
        v.ErrorDescription = ""
        Try
            Using cn As New SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase()))
                cn.Open()
                work(cn)
            End Using
        Catch ex As Exception
            v.ErrorOcurred = True
            v.ErrorDescription = ex.Message
        End Try
    End Sub

End Class
