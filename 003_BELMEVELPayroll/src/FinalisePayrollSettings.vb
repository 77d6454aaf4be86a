Imports System.Data.SqlClient

''' <summary>
''' Finalises the payroll of the current period, so its pay slips no longer change.
''' </summary>
Public Module FinalisePayrollSettings
    ''' <summary>Guess: asks whether to finalise the current period and, on Yes, marks it
    ''' finalised (tbl_payroll_payrollPeriod.finalised, which the report windows read).</summary>
    Public Function ShowDialog(ByVal owner As IWin32Window) As DialogResult
        Dim periodID As Integer = CurrentPeriod.CurrentPeriodId()
        If periodID = 0 Then
            MessageBox.Show(owner, "There is no payroll period for today.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return DialogResult.Cancel
        End If
        Dim answer As DialogResult = MessageBox.Show(owner, "Finalise the payroll of the current period?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If answer = DialogResult.Yes Then
            Using cn As New SqlConnection(BELMEVEL.Constants.strConn), _
                  cmd As New SqlCommand("UPDATE tbl_payroll_payrollPeriod SET finalised = 1 WHERE periodId = @PeriodID", cn)
                cmd.Parameters.AddWithValue("@PeriodID", periodID)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End If
        Return answer
    End Function
End Module
