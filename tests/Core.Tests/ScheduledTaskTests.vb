''' <summary>
''' Scheduled tasks: the reminders stored with the company (Tasks, Triggers) and the check the
''' main window's timer runs each minute.
''' </summary>
<Collection("Database")>
Public Class ScheduledTaskTests
    Private ReadOnly db As SqlServerFixture
    Private ReadOnly shown As New List(Of String)
    ''' <summary>
    ''' Shared so the two tables are created once per run even though xUnit builds a new instance
    ''' for each test; the tables stay in the fixture database.
    ''' </summary>
    Private Shared created As Boolean

    Public Sub New(ByVal fixture As SqlServerFixture)
        db = fixture
        gCompany.Database = SqlServerFixture.CompanyDatabase
        If created Then Return
        created = True
        db.Execute(SqlServerFixture.CompanyDatabase,
            "CREATE TABLE Tasks (TaskName NVARCHAR(100) PRIMARY KEY, Type INT, Comment NVARCHAR(400))",
            "CREATE TABLE Triggers (ID INT PRIMARY KEY, TaskName NVARCHAR(100), Type INT, Enabled BIT, StartTime DATETIME, LastTimeShown DATETIME)")
    End Sub

    Private Sub OnReminder(ByVal sender As BELMEVEL.Task, ByVal trigger As DSTasks.TriggersRow)
        ' Each reminder records its task's name, so the asserts can check which tasks fired and
        ' how often.
        shown.Add(sender.Row.TaskName)
    End Sub

    <Fact>
    Public Sub OnlyATaskWhoseTimeHasComeIsRemindedAndOnlyOnce()
        db.Execute(SqlServerFixture.CompanyDatabase,
            "INSERT INTO Tasks VALUES ('Call supplier', 0, 'Ask for the price list')",
            "INSERT INTO Tasks VALUES ('Renew licence', 0, NULL)")
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(SqlServerFixture.CompanyDatabase))
            cn.Open()
            ' Trigger 1 fell due five minutes ago and trigger 2 is due tomorrow. Parameters keep
            ' the start times typed as dates.
            For Each t In {New Object() {1, "Call supplier", Now.AddMinutes(-5)}, New Object() {2, "Renew licence", Now.AddDays(1)}}
                Dim cmd As New SqlClient.SqlCommand("INSERT INTO Triggers (ID, TaskName, Type, Enabled, StartTime) VALUES (@id, @task, @type, 1, @start)", cn)
                cmd.Parameters.AddWithValue("@id", t(0))
                cmd.Parameters.AddWithValue("@task", t(1))
                cmd.Parameters.AddWithValue("@type", CInt(TaskExec.AtTime))
                cmd.Parameters.AddWithValue("@start", t(2))
                cmd.ExecuteNonQuery()
            Next
        End Using

        ' Events is shared, so the handler is removed in Finally to keep other tests from feeding
        ' this list.
        AddHandler Events.ShowReminder, AddressOf OnReminder
        Try
            Using tasks As New ScheduledTasks
                tasks.CheckRunningTasks()
            End Using
            ' Only the task that is already due is reminded.
            Assert.Equal({"Call supplier"}, shown.ToArray())

            Using tasks As New ScheduledTasks
                tasks.CheckRunningTasks()
            End Using
            ' A fresh ScheduledTasks must not remind it again, so the record that it was shown has
            ' to outlive the instance.
            Assert.Equal({"Call supplier"}, shown.ToArray())
        Finally
            RemoveHandler Events.ShowReminder, AddressOf OnReminder
        End Try
    End Sub

    <Fact>
    Public Sub LogonRunsTheTasksThatWaitForALogin()
        ' A NewLogin trigger has no StartTime; the logon itself is what it waits for.
        db.Execute(SqlServerFixture.CompanyDatabase,
            "INSERT INTO Tasks VALUES ('Check mail', 0, NULL)",
            "INSERT INTO Triggers (ID, TaskName, Type, Enabled) VALUES (3, 'Check mail', " & CInt(TaskExec.NewLogin) & ", 1)")

        AddHandler Events.ShowReminder, AddressOf OnReminder
        Try
            Events.NotifyLogon()
        Finally
            RemoveHandler Events.ShowReminder, AddressOf OnReminder
        End Try
        ' shown belongs to this instance, so only the task that waits for a login appears.
        Assert.Equal({"Check mail"}, shown.ToArray())
    End Sub
End Class
