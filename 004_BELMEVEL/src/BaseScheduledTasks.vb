Imports System.Data.OleDb

''' <summary>
''' Uses a Windows Forms timer, so ticks arrive on the thread that owns the message loop, and only
''' while that loop runs.
''' </summary>
Public Class ScheduledTasks : Implements IDisposable
    Private tmr As System.Windows.Forms.Timer
    Private mEnabled As Boolean
    Public Sub New()
        tmr = New System.Windows.Forms.Timer()
        ' 60000 ms is one minute, so trigger times are checked to one-minute resolution at best.
        tmr.Interval = 60000 '1 minute
        Enabled = False

    End Sub
    Private Sub Connect(ByVal connection As OleDbConnection)
    End Sub

    Public Function AddTask(ByVal WorkItem As DSTasks.TasksRow) As Boolean

    End Function

    Public Function DeleteTask(ByVal Name As String) As Boolean

    End Function


    Public Function IsOfType(ByVal TaskName As String, ByVal ttType As TaskType) As Boolean

    End Function
    Public Function NewTask(ByVal TaskName As String) As Task

    End Function

    Public Function OpenTask(ByVal Name As String) As Task

    End Function

    ' Returns the list of task names
    Public Function GetTaskNames() As String()

    End Function

    Public Function Save(ByVal WorkItem As DSTasks.TasksRow) As Boolean

    End Function

    Public Sub Dispose() Implements System.IDisposable.Dispose
    End Sub

    Public Property Enabled() As Boolean
        Get
            Return mEnabled
        End Get
        Set(ByVal value As Boolean)


        End Set
    End Property

    ''' <summary>
    ''' Returns the number of defined tasks
    ''' </summary>
    Public Function Count() As Integer

    End Function

    Private Sub OnTick(ByVal sender As Object, ByVal e As System.EventArgs)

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

    End Sub


    Private Sub CheckTrigger()

    End Sub


    Public ReadOnly Property Row() As DSTasks.TasksRow
        Get
            Return mRow
        End Get
    End Property
    ' Reduntant
    Public Sub Run()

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
