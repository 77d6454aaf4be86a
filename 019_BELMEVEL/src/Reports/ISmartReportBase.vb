Imports System

Namespace Reports
''' <summary>
''' Values are explicit and out of order, and 5 is unused. Sum is 0, so a new SummaryItem defaults
''' to Sum, not None.
''' </summary>
Public Enum SummaryItemType
    Average = 4
    Count = 3
    Max = 2
    Min = 1
    None = 6
    Sum = 0
End Enum
''' <summary>
''' Common base of the smart-list and pivot report contracts; each adds its own members.
''' </summary>
Public Interface ISmartReportBase
End Interface
Public Structure SummaryItem
    Public FieldName As String
    Public SummaryItemType As SummaryItemType
    Public DisplayFormat As String

    ''' <summary>
    ''' A summary of the given kind (a SummaryItemType name such as "Count") over a field.
    ''' </summary>
    Public Sub New(ByVal fieldName As String, ByVal summaryType As String)
        Me.FieldName = fieldName
        Me.SummaryItemType = CType([Enum].Parse(GetType(SummaryItemType), summaryType, True), SummaryItemType)
    End Sub
End Structure

End Namespace
