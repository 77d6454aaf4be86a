Imports BELMEVEL.Reports.Collection.MonthlySummary

''' <summary>
''' Counterpart of BaseMergeData for monthly-summary trees, with a MainRow as the merged result.
''' </summary>
<Serializable()> _
Public MustInherit Class BaseMonthlySummaryMerge

    Protected flag As Boolean
    Protected mergedData As MainRow
    Protected arrTotal As ArrayList
    Protected s As Hashtable

    Protected MustOverride Sub Merge(ByVal data As MainRow)

    'This function adds a column to the merge data
    Public MustOverride Sub AddColumn()

    'Locates rows that match name and id - used to find next level
    Protected Function FindRows(ByVal rows As MonthlyRowCollection, ByVal particulars As String) As MonthlyRowCollection

        Dim row As MonthlyRow
        Dim foundRows As MonthlyRowCollection

        'First check if the rows have the correct ID
        'I am using not empty as this is what trees are using instead of nothing

        For Each row In rows
            ' Exact String.Equals match. A row whose Description is Nothing throws
            ' NullReferenceException.
            If row.Description.Equals(particulars) Then
                If FindRows Is Nothing Then FindRows = New MonthlyRowCollection
                FindRows.Add(row)
            End If
        Next
        If Not FindRows Is Nothing Then Return FindRows

        'No rows found so use their children
        For Each row In rows
            ' Depth-first search: the first child subtree with a match ends the search.
            foundRows = FindRows(row.Rows, particulars)
            If Not foundRows Is Nothing AndAlso foundRows.Count > 0 Then
                Exit For
            End If

        Next

        ' Nothing or a non-empty collection.
        Return foundRows

    End Function

    Protected ReadOnly Property Data() As MainRow
        Get
            Return mergedData
        End Get
    End Property

    Public Function GetColumnIDs() As String()
        GetColumnIDs = Data.GetColumnIDs()


    End Function

    'This function passes the last value on the list to the next and then does each one at a time
    Protected Sub SortData(ByRef rows As MonthlyRowCollection)

        Dim row As MonthlyRow
        Dim pendingpaymentsvalue As String
        Dim cost As String


        'Check if we need to do a sort
        If Data.AutoSort Then

            'Sort the PARENT ROWs
            rows.Sort()

            'Do each PARENT row in turn
            For Each row In rows


                ' Profit and Loss rows are sorted among their siblings, but their children are
                ' not re-sorted.
                If row.Description <> "Profit" And row.Description <> "Loss" Then

                    'Check for children
                    If row.Rows.Count > 0 Then
                        SortData(row.Rows)
                    End If

                End If

            Next

        End If

    End Sub


    'Go and find a total line and add new total to it, then bring through the total line to new Mergedata

    'Can only add a total at the DetailRow Level

    'Now does the sort by column when a total is clicked
    Protected Sub MergeRows(ByRef pRows As MonthlyRowCollection)

        Dim pRow As MonthlyRow

        'Find each row, recurse if necessary
        For Each pRow In pRows

            If pRow.Rows.Count > 0 Then

                'Drop through the routine
                MergeRows(pRow.Rows)


            End If

        Next

    End Sub

    Public Function GetFinalTotal() As Decimal


        ' First column-group value of the last total row. CDec throws when that value is not
        ' numeric.
        Return Me.Data.MonthlyRows.LastTotal().ColByGroup(0).Value

    End Function


    Protected Sub InsertColGroupTotal(ByRef cols As Collection.MonthlySummary.ColGroupCollection, ByVal total As Decimal, ByVal bShowPercent As Boolean)

        cols.Add(Nothing, total, bShowPercent)

    End Sub

    ''' <summary>
    ''' Same as the overload above, but for the main row's column groups.
    ''' </summary>
    Protected Sub InsertColGroupTotal(ByRef cols As Collection.MonthlySummary.MainRowColGroupCollection, ByVal total As Decimal, ByVal bShowPercent As Boolean)

        cols.Add(Nothing, total, bShowPercent)

    End Sub


    'We will pass in the datarow now
    Protected Sub InsertRowsTotal(ByRef rows As Collection.MonthlySummary.MonthlyRowCollection, ByVal total As Decimal, ByVal bShowPercent As Boolean)

        ' The sixth positional argument of Add carries the total.
        Dim Row As MonthlyRow

        'Range is the Column data it refers back to

        Row = rows.Add(, , , , , total)

    End Sub

End Class
