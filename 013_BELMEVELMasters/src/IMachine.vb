''' <summary>A machine of the Machine table as the work centre grid shows it.</summary>
Public Interface IMachine
    ''' <summary>The machine's key (0 for a code not in the Machine table).</summary>
    ReadOnly Property ID() As Integer
    ''' <summary>The machine's code (mdl_code); setting it finds the machine of that code.</summary>
    Property Code() As String
    ''' <summary>The columns the grid shows: the code, hours, utilization and efficiency.</summary>
    Function GetDBHeaders() As String()
    ''' <summary>The machine's value of one of those columns.</summary>
    Function GetDBValue(ByVal header As String) As Object
End Interface
