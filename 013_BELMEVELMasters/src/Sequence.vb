''' <summary>
''' A sequence (table Sequence): one stage of a process, done at a work centre on a machine, with
''' its times and the sequences that run with it and after it.
''' </summary>
<Serializable()> _
Public Class Sequence
    Inherits BaseMasterEntity
    Implements ISequence

    ''' <summary>The copy of the values as read, kept for undo until ClearMemento.</summary>
    Private mMemento As Sequence

    ''' <summary>
    ''' No view is given, and Populate, Save, SelectAll and Delete reach the Sequence table directly
    ''' through DBMisc.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing)
    End Sub

#Region "Properties"
    ''' <summary>The key (0 until saved).</summary>
    Public Property XSequence As Integer
    ''' <summary>
    ''' The name is an Integer stored in the Name column, and SaveAs takes the new name as an
    ''' Integer too.
    ''' </summary>
    Public Property SequenceName As Integer Implements ISequence.Name
    Public Property SequenceNumber As String = "" Implements ISequence.SequenceNumber
    Public Property Description As String = "" Implements ISequence.Description
    Public Property WorkCenter As IWorkCenter Implements ISequence.WorkCenter
    Public Property Machine As IMachineDefinition Implements ISequence.Machine
    Public Property NoOfMachines As Decimal Implements ISequence.NoOfMachines
    Public Property MachineTime As Decimal Implements ISequence.MachineTime
    Public Property QueueTime As Decimal Implements ISequence.QueueTime
    Public Property MoveTime As Decimal Implements ISequence.MoveTime
    Public Property CycleTime As Decimal Implements ISequence.CycleTime
    Public Property PercentNextStart As Decimal Implements ISequence.PercentNextStart
    Public Property QuantityNextStart As Decimal Implements ISequence.QuantityNextStart
    ''' <summary>The sequence that runs at the same time as this one (the screen's Sequence list).</summary>
    Public Property ConcurrentSequence As ISequence Implements ISequence.ConcurrentSequence, ISequence.Sequence
    Public Property NextRunSequence As ISequence Implements ISequence.NextRunSequence

    Private ReadOnly Property SequenceRemoteID() As String Implements ISequence.RemoteID
        Get
            Return MyBase.RemoteID
        End Get
    End Property

    Public Overloads ReadOnly Property View() As ISequenceView Implements ISequence.View
        Get
            Return Me.m_view
        End Get
    End Property
#End Region

#Region "Methods"
    ''' <summary>Reads the sequence's values (nothing for a key of 0); the links come as objects with their keys.</summary>
    Public Sub Populate() Implements ISequence.Populate
        ' A key of 0 or less means nothing is saved yet. A missing row also leaves every property
        ' untouched.
        If XSequence <= 0 Then Return
        Dim dt As DataTable = New DBMisc().GetDataTableSQL("SELECT * FROM [Sequence] WHERE ID = @p0", XSequence)
        If dt.Rows.Count = 0 Then Return
        FromRow(dt.Rows(0), True)
        ' MemberwiseClone is a shallow copy, so the snapshot shares the WorkCenter, Machine and
        ' linked Sequence objects with this instance.
        mMemento = CType(MemberwiseClone(), Sequence)
    End Sub

    ''' <summary>
    ''' With withLinks False it stops after the scalar columns, leaving the four links as they were.
    ''' SelectAll relies on this for its fresh Sequence objects, whose links stay Nothing.
    ''' </summary>
    Private Sub FromRow(ByVal r As DataRow, ByVal withLinks As Boolean)
        XSequence = CInt(r("ID"))
        SequenceName = CInt(Field(r, "Name", 0))
        SequenceNumber = CStr(Field(r, "SequenceNumber", ""))
        Description = CStr(Field(r, "Description", ""))
        NoOfMachines = CDec(Field(r, "NoOfMachines", 0D))
        MachineTime = CDec(Field(r, "MachineTime", 0D))
        QueueTime = CDec(Field(r, "QueueTime", 0D))
        MoveTime = CDec(Field(r, "MoveTime", 0D))
        CycleTime = CDec(Field(r, "CycleTime", 0D))
        PercentNextStart = CDec(Field(r, "PercentNextStart", 0D))
        QuantityNextStart = CDec(Field(r, "QuantityNextStart", 0D))
        If Not withLinks Then Return
        ' Each foreign key becomes an object carrying only its key: WorkCenterID 7 gives New
        ' WorkCenter(7), while 0 or NULL gives Nothing. Linked sequences get only XSequence set
        ' and are not populated.
        Dim id As Integer = CInt(Field(r, "WorkCenterID", 0))
        WorkCenter = If(id > 0, New WorkCenter(id), Nothing)
        id = CInt(Field(r, "MachineID", 0))
        Machine = If(id > 0, New MachineDefinition() With {.XMachine = id}, Nothing)
        id = CInt(Field(r, "ConcurrentSequenceID", 0))
        ConcurrentSequence = If(id > 0, New Sequence() With {.XSequence = id}, Nothing)
        id = CInt(Field(r, "NextRunSequenceID", 0))
        NextRunSequence = If(id > 0, New Sequence() With {.XSequence = id}, Nothing)
    End Sub

    ''' <summary>
    ''' Replaces DBNull with the given default so the CInt, CDec and CStr conversions in FromRow
    ''' never see DBNull. A column absent from the row still throws.
    ''' </summary>
    Private Shared Function Field(ByVal r As DataRow, ByVal column As String, ByVal defaultValue As Object) As Object
        Return If(IsDBNull(r(column)), defaultValue, r(column))
    End Function

    ''' <summary>
    ''' Drops the snapshot Populate took; the next Populate takes a new one.
    ''' </summary>
    Public Sub ClearMemento() Implements ISequence.ClearMemento
        mMemento = Nothing
    End Sub

    ''' <summary>Every sequence, sorted on pOrderBy (a column: Description, SequenceNumber...); pPopulate reads their values (without their links).</summary>
    Public Function SelectAll(Optional ByVal pOrderBy As String = "", Optional ByVal pPopulate As Boolean = False) As IList Implements ISequence.SelectAll
        Dim dv As DataView = New DBMisc().GetDataTableSQL("SELECT * FROM [Sequence]").DefaultView
        ' The sort is applied only when pOrderBy names an existing column, so "" or an unknown
        ' name leaves the rows in query order instead of failing.
        If dv.Table.Columns.Contains(pOrderBy) Then dv.Sort = pOrderBy
        Dim list As New List(Of Sequence)
        For Each rv As DataRowView In dv
            Dim s As New Sequence()
            ' Without pPopulate an item carries only its ID and needs Populate before its other
            ' values mean anything.
            If pPopulate Then s.FromRow(rv.Row, False) Else s.XSequence = CInt(rv("ID"))
            list.Add(s)
        Next
        Return list
    End Function

    ''' <summary>
    ''' Each KeyOf overload gives the value for a foreign-key column. It returns Nothing when the
    ''' link is absent, is not the concrete class, or is unsaved (key 0 or less); otherwise it
    ''' returns the boxed key. CObj types the If as Object, so Nothing is not turned into 0.
    ''' </summary>
    Private Shared Function KeyOf(ByVal wc As IWorkCenter) As Object
        Dim w As WorkCenter = TryCast(wc, WorkCenter)
        Return If(w Is Nothing OrElse w.XWorkCenter <= 0, Nothing, CObj(w.XWorkCenter))
    End Function

    Private Shared Function KeyOf(ByVal md As IMachineDefinition) As Object
        Dim m As MachineDefinition = TryCast(md, MachineDefinition)
        Return If(m Is Nothing OrElse m.XMachine <= 0, Nothing, CObj(m.XMachine))
    End Function

    Private Shared Function KeyOf(ByVal seq As ISequence) As Object
        Dim s As Sequence = TryCast(seq, Sequence)
        Return If(s Is Nothing OrElse s.XSequence <= 0, Nothing, CObj(s.XSequence))
    End Function

    Public Overrides Sub Save()
        Dim db As New DBMisc()
        ' Array order is parameter order: @p0 to @p13 are the fourteen columns, and XSequence is
        ' @p14, used only in the UPDATE's WHERE. The INSERT names no @p14.
        Dim values() As Object = {SequenceName, SequenceNumber, Description, KeyOf(WorkCenter), KeyOf(Machine), NoOfMachines, MachineTime, QueueTime, MoveTime, CycleTime, PercentNextStart, QuantityNextStart, KeyOf(ConcurrentSequence), KeyOf(NextRunSequence), XSequence}
        ' A positive key updates the existing row. A key of 0, whether new, after SaveAs or after
        ' Delete, inserts a new row.
        If XSequence > 0 Then
            db.ExecSQLQuery("UPDATE [Sequence] SET Name = @p0, SequenceNumber = @p1, Description = @p2, WorkCenterID = @p3, MachineID = @p4, NoOfMachines = @p5, MachineTime = @p6, QueueTime = @p7, MoveTime = @p8, CycleTime = @p9, PercentNextStart = @p10, QuantityNextStart = @p11, ConcurrentSequenceID = @p12, NextRunSequenceID = @p13 WHERE ID = @p14", values)
        Else
            db.ExecSQLQuery("INSERT INTO [Sequence] (Name, SequenceNumber, Description, WorkCenterID, MachineID, NoOfMachines, MachineTime, QueueTime, MoveTime, CycleTime, PercentNextStart, QuantityNextStart, ConcurrentSequenceID, NextRunSequenceID) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13)", values)
            ' The key is read back as MAX(ID) right after the INSERT, so the next Save updates
            ' that row.
            XSequence = CInt(db.ExecuteQueryReturnField("SELECT MAX(ID) FROM [Sequence]"))
        End If
    End Sub

    ''' <summary>Saves a copy named newName; this object becomes the copy.</summary>
    Public Overloads Sub SaveAs(ByVal newName As Integer) Implements ISequence.SaveAs
        SequenceName = newName
        ' Clearing the key makes Save insert, leaving the source row untouched. This object then
        ' refers to the new row, with every other value, links included, carried over.
        XSequence = 0
        Save()
    End Sub

    Public Overrides Sub Delete()
        Dim db As New DBMisc()
        ' Only the Sequence row is removed. Resetting the key means a later Save inserts these
        ' values again as a new row.
        db.ExecSQLQuery("DELETE FROM [Sequence] WHERE ID = @p0", XSequence)
        XSequence = 0
    End Sub
#End Region
End Class
