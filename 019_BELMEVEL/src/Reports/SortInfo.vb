' Carries one report column's sort direction and grouping settings as a value type, so assigning
' it to another variable makes an independent copy. The shorter constructors default to ascending
' order, no grouping and the Default group interval.
Namespace Reports

''' <summary>
''' Describes how a report column is sorted and grouped
''' </summary>
''' <remarks></remarks>
Public Structure SortInfo
    Public SortOrder As ColumnSortOrder
    Public ColumnName As String
    Public IsGrouped As Boolean
    Public GroupInterval As ColumnGroupInterval

    ''' <summary>
    ''' As a structure, SortInfo also has an implicit parameterless form. That form leaves
    ''' ColumnName as Nothing and the other fields at their zero values, not at the defaults set
    ''' here.
    ''' </summary>
    Public Sub New(ByVal ColumnName As String)
        Me.ColumnName = ColumnName
        SortOrder = ColumnSortOrder.Ascending
        IsGrouped = False
        GroupInterval = ColumnGroupInterval.Default
    End Sub

    Public Sub New(ByVal SortOrder As ColumnSortOrder, ByVal ColumnName As String)
        Me.ColumnName = ColumnName
        Me.SortOrder = SortOrder
        IsGrouped = False
        GroupInterval = ColumnGroupInterval.Default
    End Sub

    Public Sub New(ByVal SortOrder As ColumnSortOrder, ByVal ColumnName As String, ByVal IsGrouped As Boolean)
        Me.ColumnName = ColumnName
        Me.SortOrder = SortOrder
        Me.IsGrouped = IsGrouped
        GroupInterval = ColumnGroupInterval.Default
    End Sub

    ''' <summary>
    ''' GroupInterval is stored even when IsGrouped is False, since nothing here ties the two
    ''' together.
    ''' </summary>
    Public Sub New(ByVal SortOrder As ColumnSortOrder, ByVal ColumnName As String, ByVal IsGrouped As Boolean, ByVal groupRange As ColumnGroupInterval)
        Me.ColumnName = ColumnName
        Me.SortOrder = SortOrder
        Me.IsGrouped = IsGrouped
        GroupInterval = groupRange
    End Sub
End Structure
End Namespace
