''' <summary>
''' A machine of the Machine table (ID, mdl_code); read from a work centre, it carries that
''' work centre's hours, utilization and efficiency for it.
''' </summary>
Public Class Machine
    Implements IMachine

    Private mID As Integer
    Private mCode As String
    Private ReadOnly mRow As DataRow

    Public Sub New()
    End Sub

    ''' <summary>The machine of a WorkCenterMachine row joined to Machine (MachineID, mdl_code, Hours, Utilization, Efficiency).</summary>
    Public Sub New(ByVal row As DataRow)
        mRow = row
        mID = CInt(row("MachineID"))
        mCode = If(IsDBNull(row("mdl_code")), "", CStr(row("mdl_code")))
    End Sub

    Public ReadOnly Property ID() As Integer Implements IMachine.ID
        Get
            Return mID
        End Get
    End Property

    Public Property Code() As String Implements IMachine.Code
        Get
            Return mCode
        End Get
        Set(ByVal value As String)
            mCode = value
            Dim id As Object = New DBMisc().ExecuteQueryReturnField("SELECT ID FROM Machine WHERE mdl_code = @p0", value)
            mID = If(id Is Nothing OrElse IsDBNull(id), 0, CInt(id))
        End Set
    End Property

    Public Function GetDBHeaders() As String() Implements IMachine.GetDBHeaders
        Return New String() {"mdl_code", "Hours", "Utilization", "Efficiency"}
    End Function

    Public Function GetDBValue(ByVal header As String) As Object Implements IMachine.GetDBValue
        If header = "mdl_code" Then Return mCode
        If mRow Is Nothing OrElse Not mRow.Table.Columns.Contains(header) OrElse IsDBNull(mRow(header)) Then Return Nothing
        Return mRow(header)
    End Function
End Class
