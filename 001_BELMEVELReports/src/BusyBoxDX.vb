''' <summary>
''' Sizes of the busy box a report shows while it is rebuilt.
''' </summary>
Public Class BusyBoxDX
    Public Enum BusyBoxSize
        Small
        Medium
        Large
    End Enum
End Class
