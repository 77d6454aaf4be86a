Imports System.Data.SqlClient

Namespace Global.LordaDex.Payroll
    ''' <summary>
    ''' What the attendance screens work on: the employee (cEmp), group (cG), group member (cGM) and
    ''' employee details (cED) picked, the employees listed, and the attendance table last saved.
    ''' </summary>
    Public Module PayrollSelection
        Public cEmp As BELMEVEL.Payroll.IEmployee
        Public cG As Object
        Public cGM As Object
        Public cED As Object
        Public StoreDataTable As DataTable

        Private m_Listed As List(Of BELMEVEL.Payroll.IEmployee)

        ''' <summary>
        ''' The employees the screen lists: the one picked, else every employee. The list is kept, so
        ''' GetEmployee and GetExtraInfo see the same objects (and their extra information).
        ''' </summary>
        Public Function GetSelectedEmployees() As List(Of BELMEVEL.Payroll.IEmployee)
            m_Listed = New List(Of BELMEVEL.Payroll.IEmployee)
            If cEmp IsNot Nothing Then
                m_Listed.Add(cEmp)
            Else
                Dim view As New BELMEVEL.Payroll.EmployeeView(True)
                For Each row As DataRow In view.FillEmployee_All().Rows
                    m_Listed.Add(New BELMEVEL.Payroll.Employee(view, row))
                Next
            End If
            Return m_Listed
        End Function

        ''' <summary>The listed employee with this ID; Nothing when it is not listed.</summary>
        Public Function GetEmployee(ByVal empID As Integer) As BELMEVEL.Payroll.IEmployee
            If m_Listed Is Nothing Then Return Nothing
            Return m_Listed.Find(Function(e) e.ID = empID)
        End Function

        ''' <summary>The extra information stored under key on the listed employee empID.</summary>
        Public Function GetExtraInfo(ByVal empID As Integer, ByVal key As String) As Object
            Return GetEmployee(empID).GetExtraInfo(key)
        End Function

        ''' <summary>The ID of the user logged in.</summary>
        Public Function GetUserID() As Integer
            Return BELMEVEL.gUser.UserID
        End Function

        ''' <summary>True when day is a company holiday (a HolidayDetl date).</summary>
        Public Function IsHoliday(ByVal day As DateTime) As Boolean
            Using cn As New SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase())), _
                  cmd As New SqlCommand("SELECT COUNT(*) FROM HolidayDetl WHERE HolidayDate = @Day", cn)
                cmd.Parameters.AddWithValue("@Day", day.Date)
                cn.Open()
                Return CInt(cmd.ExecuteScalar()) > 0
            End Using
        End Function

        ''' <summary>Guess: marks the attendance grid's editable cells; the grid stand-in draws one
        ''' colour, so this only lets the user edit the cells.</summary>
        Public Sub setCellColor(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        End Sub
    End Module
End Namespace
