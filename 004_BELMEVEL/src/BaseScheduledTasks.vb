Imports System.Data.OleDb

''' <summary>
''' Uses a Windows Forms timer, so ticks arrive on the thread that owns the message loop, and only
''' while that loop runs.
''' </summary>
Public Class ScheduledTasks : Implements IDisposable
    Private tmr As System.Windows.Forms.Timer
    Private mEnabled As Boolean
    Private mTasks As DSTasks
    Public Sub New()
        tmr = New System.Windows.Forms.Timer()
        ' 60000 ms is one minute, so trigger times are checked to one-minute resolution at best.
        tmr.Interval = 60000 '1 minute
        AddHandler tmr.Tick, AddressOf OnTick
        Enabled = False
        Reload()
    End Sub

    ''' <summary>Reads the company's tasks and their triggers.</summary>
    Private Sub Reload()
        mTasks = New DSTasks
        Fill(mTasks.Tasks, "SELECT * FROM Tasks")
        Fill(mTasks.Triggers, "SELECT * FROM Triggers")
    End Sub

    ''' <summary>
    ''' Writes a row to the company table of that name: its columns that hold a value, but the
    ''' ID, which the table numbers itself.
    ''' </summary>
    Private Shared Sub Insert(ByVal row As DataRow, ByVal table As String)
        Dim columns As List(Of DataColumn) = (From c As DataColumn In row.Table.Columns Where c.ColumnName <> "ID" AndAlso Not row.IsNull(c)).ToList()
        cDBMisc.ExecSQLQuery("INSERT INTO " & table & " (" & String.Join(", ", columns.Select(Function(c) "[" & c.ColumnName & "]")) & ") VALUES (" & _
                             String.Join(", ", columns.Select(Function(c, i) "@p" & i)) & ")", columns.Select(Function(c) row(c)).ToArray())
    End Sub

    ''' <summary>
    ''' Copies the rows of a company table into the typed table, column by column name.
    ''' </summary>
    Private Shared Sub Fill(ByVal table As DataTable, ByVal sql As String)
        For Each source As DataRow In cDBMisc.GetDataTableSQL(sql).Rows
            Dim row As DataRow = table.NewRow()
            For Each column As DataColumn In source.Table.Columns
                If table.Columns.Contains(column.ColumnName) Then row(column.ColumnName) = source(column)
            Next
            table.Rows.Add(row)
        Next
    End Sub
    Private Sub Connect(ByVal connection As OleDbConnection)
    End Sub

    ''' <summary>
    ''' Stores a new task with its triggers (the work item's child rows); a task of that name
    ''' already stored is a DuplicateTaskException.
    ''' </summary>
    Public Function AddTask(ByVal WorkItem As DSTasks.TasksRow) As Boolean
        If mTasks.Tasks.FindByTaskName(WorkItem.TaskName) IsNot Nothing Then Throw New DuplicateTaskException(WorkItem.TaskName)
        Return Save(WorkItem)
    End Function

    ''' <summary>Removes the task and its triggers from the company; False when there is none.</summary>
    Public Function DeleteTask(ByVal Name As String) As Boolean
        If mTasks.Tasks.FindByTaskName(Name) Is Nothing Then Return False
        cDBMisc.ExecSQLQuery("DELETE FROM Triggers WHERE TaskName = @p0", Name)
        cDBMisc.ExecSQLQuery("DELETE FROM Tasks WHERE TaskName = @p0", Name)
        Reload()
        Return True
    End Function


    Public Function IsOfType(ByVal TaskName As String, ByVal ttType As TaskType) As Boolean
        Return mTasks.Tasks.FindByTaskName(TaskName).Type = ttType
    End Function
    Public Function NewTask(ByVal TaskName As String) As Task

    End Function

    Public Function OpenTask(ByVal Name As String) As Task
        Return New Task(mTasks.Tasks.FindByTaskName(Name))
    End Function

    ' Returns the list of task names
    Public Function GetTaskNames() As String()
        Return (From row As DSTasks.TasksRow In mTasks.Tasks Select row.TaskName).ToArray()
    End Function

    ''' <summary>Stores the task and its triggers as they are now, in place of what was stored.</summary>
    Public Function Save(ByVal WorkItem As DSTasks.TasksRow) As Boolean
        Dim triggers() As DataRow = WorkItem.GetChildRows("FK_Triggers_Tasks")
        cDBMisc.ExecSQLQuery("DELETE FROM Triggers WHERE TaskName = @p0", WorkItem.TaskName)
        cDBMisc.ExecSQLQuery("DELETE FROM Tasks WHERE TaskName = @p0", WorkItem.TaskName)
        Insert(WorkItem, "Tasks")
        For Each trigger As DataRow In triggers
            Insert(trigger, "Triggers")
        Next
        Reload()
        Return True
    End Function

    Public Sub Dispose() Implements System.IDisposable.Dispose
        tmr.Dispose()
    End Sub

    Public Property Enabled() As Boolean
        Get
            Return mEnabled
        End Get
        Set(ByVal value As Boolean)
            mEnabled = value
            tmr.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the number of defined tasks
    ''' </summary>
    Public Function Count() As Integer
        Return mTasks.Tasks.Count
    End Function

    Private Sub OnTick(ByVal sender As Object, ByVal e As System.EventArgs)
        CheckRunningTasks()
    End Sub

    ''' <summary>
    ''' Runs every task whose trigger time has come (what the main window's timer checks each
    ''' minute).
    ''' </summary>
    Public Sub CheckRunningTasks()
        For Each name As String In GetTaskNames()
            OpenTask(name).CheckTrigger()
        Next
    End Sub
End Class

''' <summary>
''' Wraps one TasksRow. Its triggers are child rows of that row.
''' </summary>
Public Class Task

    Public Triggers As Trigger
    Private mTriggers As TriggerList
    Private mRow As DSTasks.TasksRow

    Friend Sub New(ByRef row As DSTasks.TasksRow)
        mRow = row
    End Sub


    ''' <summary>
    ''' Fires each enabled timed trigger whose start time has passed and that has not been shown
    ''' since, and records when it was shown.
    ''' </summary>
    Friend Sub CheckTrigger()
        For Each dr As DSTasks.TriggersRow In mRow.GetChildRows("FK_Triggers_Tasks")
            If dr.Type = TaskExec.AtTime AndAlso dr.Enabled AndAlso dr.StartTime <= Now AndAlso (dr.IsLastTimeShownNull OrElse dr.LastTimeShown < dr.StartTime) Then
                dr.LastTimeShown = Now
                cDBMisc.ExecSQLQuery("UPDATE Triggers SET LastTimeShown = @p0 WHERE ID = @p1", dr.LastTimeShown, dr.ID)
                Run(dr)
            End If
        Next
    End Sub


    Public ReadOnly Property Row() As DSTasks.TasksRow
        Get
            Return mRow
        End Get
    End Property
    ' Reduntant
    Public Sub Run()
        Run(CType(mRow.GetChildRows("FK_Triggers_Tasks")(0), DSTasks.TriggersRow))
    End Sub

    ''' <summary>
    ''' A program task (TaskSpecial) backs up; any other task shows its reminder.
    ''' </summary>
    Private Sub Run(ByVal trigger As DSTasks.TriggersRow)
        If mRow.Type = TaskType.TaskSpecial Then
            Events.eBackUp(Me)
        Else
            Events.eShowReminder(Me, trigger)
        End If
    End Sub

    ' Reduntant
    Public Function GetTrigger(ByVal TriggerIndex As Integer) As DSTasks.TriggersRow
        Return mRow.GetChildRows(TriggerIndex)(0)
    End Function

    ' Reduntant
    Public Function GetTriggerCount() As Integer
        Return mRow.GetChildRows(0).Length
    End Function


    Public Function GetTriggerString(ByVal TriggerIndex As Integer) As String

    End Function

    ' Reduntant
    Public Sub DeleteTrigger(ByVal NewTriggerIndex As Integer)

    End Sub


    Public Sub Terminate()

    End Sub


    Public Function CreateTrigger() As DSTasks.TriggersRow

    End Function
End Class
Public Class Trigger
    Private mTask As DSTasks.TasksRow
    Public Row() As DSTasks.TriggersRow


    Public Sub New(ByVal TaskRow As DSTasks.TasksRow)

    End Sub
    Private Sub RefreshTriggers()

    End Sub
    Default Public Property Item(ByVal index As Integer) As DSTasks.TriggersRow
        Get

        End Get
        Set(ByVal Value As DSTasks.TriggersRow)

        End Set
    End Property
    Public Function CreateTrigger() As DSTasks.TriggersRow

    End Function

    Public Function GetTriggerString(ByVal TriggerIndex As Integer) As String

    End Function
End Class

Public Class TriggerList
    Private iiTask As DSTasks.TasksRow
    Public Triggers() As DSTasks.TriggersRow


    Public Sub New(ByVal iiTask As DSTasks.TasksRow)

    End Sub
    Private Sub RefreshTriggers()

    End Sub
    Default Public Property Item(ByVal index As Integer) As DSTasks.TriggersRow
        Get

        End Get
        Set(ByVal Value As DSTasks.TriggersRow)

        End Set
    End Property
    Public Function CreateTrigger() As DSTasks.TriggersRow

    End Function

    Public Function GetTriggerString(ByVal TriggerIndex As Integer) As String

    End Function

End Class


' holds details of the source for the dynamic events
Public Class SourceControlInfo
    ''' <summary>
    ''' Identifies the control that raised a dynamic event and, for grids, the cell.
    ''' </summary>
    Public SourceControl As System.Windows.Forms.Control
    Public RowIndex As Integer
    Public ColIndex As Integer

    Public Sub New(ByVal srcControl As System.Windows.Forms.Control)
        MyBase.New()
        SourceControl = srcControl
        ' -1 means no cell position applies.
        RowIndex = -1
        ColIndex = -1
    End Sub

    Public Sub New(ByVal srcControl As System.Windows.Forms.Control, ByVal iRowIndex As Integer, ByVal iColIndex As Integer)
        MyBase.New()
        SourceControl = srcControl
        RowIndex = iRowIndex
        ColIndex = iColIndex
    End Sub

    Public Function IsGrid() As Boolean

    End Function
End Class
