''' <summary>
''' Describes one summary: its Name, the Field it reads and how to create its SummaryBase. Each
''' group holds its own descriptors, whose SummaryObject carries that group's result.
''' </summary>
Public Class SummaryDescriptor
    Public Delegate Function CreateSummaryDelegate() As SummaryBase

    Public Name As String
    Public Field As String
    Public ID As Integer
    Public Engine As Engine
    Public SummaryObject As SummaryBase
    Public CreateSummary As CreateSummaryDelegate
End Class
