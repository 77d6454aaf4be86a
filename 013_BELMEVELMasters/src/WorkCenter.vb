''' <summary>
''' A work centre (table WorkCenter) and its machines (WorkCenterMachine rows joined to Machine).
''' </summary>
<Serializable()> _
Public Class WorkCenter
    Inherits BaseMasterEntity
    Implements IWorkCenter

    ''' <summary>
    ''' Cache of this work centre's machine rows, filled on first use by MachineRows. Populate and
    ''' SaveAs set it back to Nothing so that the next read queries the database again for the
    ''' current key.
    ''' </summary>
    Private mMachines As DataTable

    Public Sub New()
        MyBase.New(Nothing)
    End Sub

    ''' <summary>The work centre with that key, read from the company.</summary>
    Public Sub New(ByVal id As Integer)
        MyBase.New(Nothing)
        ' The key has to be set before Populate runs, because Populate returns at once for a key
        ' of 0 or less and otherwise reads the WorkCenter row with this ID.
        XWorkCenter = id
        Populate()
    End Sub

#Region "Properties"
    ''' <summary>The key (0 until saved).</summary>
    Public Property XWorkCenter As Integer
    ''' <summary>
    ''' One property serves both IWorkCenter.Name and IWorkCenter.WorkCenterName. The "" default
    ''' means an entry that was never read hands empty text, not Nothing, to Save's parameters.
    ''' </summary>
    Public Property WorkCenterName As String = "" Implements IWorkCenter.Name, IWorkCenter.WorkCenterName
    Public Property Description As String = "" Implements IWorkCenter.Description
    Public Property Outsourced As Boolean Implements IWorkCenter.Outsourced
    Public Property EffectiveCapacity As Decimal Implements IWorkCenter.EffectiveCapacity
    Public Property Overloaded As Decimal Implements IWorkCenter.Overloaded
    Public Property Overtime As Decimal Implements IWorkCenter.Overtime
    Public Property NumberOfShifts As Integer Implements IWorkCenter.NumberOfShifts
    Public Property HoursPerShift As Decimal Implements IWorkCenter.HoursPerShift
    Public Property StartTime As Decimal Implements IWorkCenter.StartTime
    Public Property ShiftStartTime As String = "" Implements IWorkCenter.ShiftStartTime

    Private ReadOnly Property WorkCenterRemoteID() As String Implements IWorkCenter.RemoteID
        Get
            Return MyBase.RemoteID
        End Get
    End Property

    Public Overloads ReadOnly Property View() As IWorkCenterView Implements IWorkCenter.View
        Get
            Return Me.m_view
        End Get
    End Property

    ''' <summary>The first of the work centre's machines (a machine with no code when it has none).</summary>
    Public ReadOnly Property Machine() As Object Implements IWorkCenter.Machine
        Get
            ' With no machine rows, a new Machine is returned instead of Nothing, so callers can
            ' read it without checking for null. Otherwise it is built from the earliest
            ' WorkCenterMachine row, since MachineRows orders by w.ID.
            If MachineRows.Rows.Count = 0 Then Return New Machine()
            Return New Machine(MachineRows.Rows(0))
        End Get
    End Property

    Public ReadOnly Property Count() As Integer Implements IWorkCenter.Count
        Get
            ' Reading Count goes through MachineRows, so the first call runs the machine query.
            Return MachineRows.Rows.Count
        End Get
    End Property

    Public ReadOnly Property WorkCenterDetail() As IWorkCenterDetailView Implements IWorkCenter.WorkCenterDetail
        Get
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property MachineRows() As DataTable
        Get
            If mMachines Is Nothing Then
                ' Filtered by the key at the moment the cache fills. If XWorkCenter changes later,
                ' the cached rows stay until Populate or SaveAs clears them. The join adds each
                ' machine's mdl_code, which GetChildren uses as the definition text.
                mMachines = New DBMisc().GetDataTableSQL("SELECT w.MachineID, m.mdl_code, w.Hours, w.Utilization, w.Efficiency FROM WorkCenterMachine w JOIN Machine m ON m.ID = w.MachineID WHERE w.WorkCenterID = @p0 ORDER BY w.ID", XWorkCenter)
            End If
            Return mMachines
        End Get
    End Property
#End Region

#Region "Methods"
    ''' <summary>A name is refused when it is blank or another work centre has it.</summary>
    Public Function SetWorkCenterName(ByVal value As String) As Boolean Implements IWorkCenter.SetWorkCenterName
        If String.IsNullOrEmpty(value) Then Return False
        ' The row's own ID is excluded, so saving an entry under its current name passes. For a
        ' new entry the key is 0, so any existing row with that name refuses the value.
        Dim other As Object = New DBMisc().ExecuteQueryReturnField("SELECT ID FROM WorkCenter WHERE Name = @p0 AND ID <> @p1", value, XWorkCenter)
        If other IsNot Nothing AndAlso Not IsDBNull(other) Then Return False
        WorkCenterName = value
        Return True
    End Function

    Public Function SetDescription(ByVal value As String) As Boolean Implements IWorkCenter.SetDescription
        Description = value
        Return True
    End Function

    Public Function SetOutsourced(ByVal value As Boolean) As Boolean Implements IWorkCenter.SetOutsourced
        Outsourced = value
        Return True
    End Function

    Public Function CreateWorkCenterDetail() As IWorkCenterDetail Implements IWorkCenter.CreateWorkCenterDetail
        Return Nothing
    End Function

    ''' <summary>Reads the work centre's values (nothing for a key of 0).</summary>
    Public Sub Populate()
        ' The machine cache is cleared first, so it cannot keep rows from a key read earlier.
        mMachines = Nothing
        If XWorkCenter <= 0 Then Return
        Dim dt As DataTable = New DBMisc().GetDataTableSQL("SELECT * FROM WorkCenter WHERE ID = @p0", XWorkCenter)
        ' When no row has this key, every property keeps its earlier value.
        If dt.Rows.Count > 0 Then FromRow(dt.Rows(0))
    End Sub

    Private Sub FromRow(ByVal r As DataRow)
        ' FromRow sets the key from the row as well, so entries that SelectAll fills this way also
        ' carry their ID.
        XWorkCenter = CInt(r("ID"))
        WorkCenterName = Field(r, "Name", "")
        Description = Field(r, "Description", "")
        Outsourced = Field(r, "Outsourced", False)
        EffectiveCapacity = Field(r, "EffectiveCapacity", 0D)
        Overloaded = Field(r, "Overloaded", 0D)
        Overtime = Field(r, "Overtime", 0D)
        NumberOfShifts = Field(r, "NumberOfShifts", 0)
        HoursPerShift = Field(r, "HoursPerShift", 0D)
        ShiftStartTime = Field(r, "ShiftStartTime", "")
    End Sub

    ''' <summary>
    ''' DBNull becomes defaultValue. The Object returned is converted to the receiving property's
    ''' type on assignment, so a NULL EffectiveCapacity ends up as 0D.
    ''' </summary>
    Private Shared Function Field(ByVal r As DataRow, ByVal column As String, ByVal defaultValue As Object) As Object
        Return If(IsDBNull(r(column)), defaultValue, r(column))
    End Function

    ''' <summary>Every work centre, sorted on pOrderBy (a property: Name or Description); pPopulate reads their values.</summary>
    Public Function SelectAll(Optional ByVal pOrderBy As String = "", Optional ByVal pPopulate As Boolean = False) As IList
        Dim dv As DataView = New DBMisc().GetDataTableSQL("SELECT * FROM WorkCenter").DefaultView
        ' Sorting is applied only when pOrderBy names a column. The default "" or an unknown name
        ' keeps the order the query returned; "Name" sorts ascending by name.
        If dv.Table.Columns.Contains(pOrderBy) Then dv.Sort = pOrderBy
        Dim list As New List(Of WorkCenter)
        For Each rv As DataRowView In dv
            Dim wc As New WorkCenter()
            ' Without pPopulate, each entry gets only its key and keeps its defaults
            ' (WorkCenterName "", numbers 0).
            If pPopulate Then wc.FromRow(rv.Row) Else wc.XWorkCenter = CInt(rv("ID"))
            list.Add(wc)
        Next
        Return list
    End Function

    ''' <summary>The machine definitions of the work centre's machines (XMachine, Description as the code).</summary>
    Public Function GetChildren(Optional ByVal pPopulate As Boolean = False) As IList
        Dim list As New List(Of MachineDefinition)
        For Each r As DataRow In MachineRows.Rows
            Dim md As New MachineDefinition()
            md.XMachine = CInt(r("MachineID"))
            If pPopulate Then
                ' Without pPopulate, each definition carries only XMachine. With it, the machine's
                ' code fills both MACHINE_DEFINITION and Description.
                md.MACHINE_DEFINITION = Field(r, "mdl_code", "")
                md.Description = md.MACHINE_DEFINITION
            End If
            list.Add(md)
        Next
        Return list
    End Function

    Public Overrides Sub Save()
        Dim db As New DBMisc()
        ' The array order matches @p0 to @p9. The key comes last, so UPDATE uses all ten values
        ' and INSERT uses only @p0 to @p8 from the same array.
        Dim values() As Object = {WorkCenterName, Description, Outsourced, EffectiveCapacity, Overloaded, Overtime, NumberOfShifts, HoursPerShift, ShiftStartTime, XWorkCenter}
        If XWorkCenter > 0 Then
            db.ExecSQLQuery("UPDATE WorkCenter SET Name = @p0, Description = @p1, Outsourced = @p2, EffectiveCapacity = @p3, Overloaded = @p4, Overtime = @p5, NumberOfShifts = @p6, HoursPerShift = @p7, ShiftStartTime = @p8 WHERE ID = @p9", values)
        Else
            db.ExecSQLQuery("INSERT INTO WorkCenter (Name, Description, Outsourced, EffectiveCapacity, Overloaded, Overtime, NumberOfShifts, HoursPerShift, ShiftStartTime) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)", values)
            ' After the insert, the new key is read back as the highest ID that has this name.
            XWorkCenter = CInt(db.ExecuteQueryReturnField("SELECT MAX(ID) FROM WorkCenter WHERE Name = @p0", WorkCenterName))
        End If
    End Sub

    ''' <summary>Saves a copy under newName (its machines too); this object becomes the copy.</summary>
    Public Overrides Sub SaveAs(ByVal newName As String) Implements IWorkCenter.SaveAs
        ' Steps must run in this order: keep the old key, clear the key so Save inserts a new row,
        ' then copy the old key's machine links to the new key.
        Dim oldID As Integer = XWorkCenter
        WorkCenterName = newName
        XWorkCenter = 0
        Save()
        Dim db As New DBMisc()
        db.ExecSQLQuery("INSERT INTO WorkCenterMachine (WorkCenterID, MachineID, Hours, Utilization, Efficiency) SELECT @p0, MachineID, Hours, Utilization, Efficiency FROM WorkCenterMachine WHERE WorkCenterID = @p1", XWorkCenter, oldID)
        ' The cache still holds the old work centre's machines, so it is cleared and the next read
        ' fetches the copied links.
        mMachines = Nothing
    End Sub

    Public Overrides Sub Delete()
        Dim db As New DBMisc()
        ' Machine links are deleted before the work centre row. The key then drops to 0, so a
        ' later Save would insert a new row.
        db.ExecSQLQuery("DELETE FROM WorkCenterMachine WHERE WorkCenterID = @p0", XWorkCenter)
        db.ExecSQLQuery("DELETE FROM WorkCenter WHERE ID = @p0", XWorkCenter)
        XWorkCenter = 0
    End Sub
#End Region
End Class
