''' <summary>The program's state shared by the master screens.</summary>
Public Module gPrivate
    ''' <summary>What the opener hands the next master screen.</summary>
    Public ReadOnly WorkingBay As New WorkingBayInfo
    ''' <summary>True when master screens open in create mode.</summary>
    Public CreateMode As Boolean
End Module
