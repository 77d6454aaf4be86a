Imports BELMEVEL.Reports.Collection.BalanceSheet

''' <summary>
''' Base for merging several period trees into one Data held in mergedData. Subclasses supply
''' Merge and AddColumn.
''' </summary>
<Serializable()> Public MustInherit Class BaseMergeData

    ''' <summary>
    ''' Set to True by MoveRows whenever a source row matches a row already in the destination.
    ''' </summary>
    Protected flag As Boolean
    Protected mergedData As Data
    Protected arrTotal As ArrayList
    Protected s As Hashtable


    Protected MustOverride Sub Merge(ByVal data As Data)


    'This function adds a column to the merge data
    Public MustOverride Sub AddColumn(ByVal startDate As Date, ByVal endDate As Date, ByVal companyKey As Integer)


    'This function moves one or more rows from one tree to another.
    'If ColID is set then finds the row within the destination tree, the specified columns values are added to those of the source.
    'If ColID is not set checks for the next level rows within the destination and compares with those of the source to 
    'determine whether they should be combined or whether more rows should be added.
    Protected Sub MoveRows(ByVal source As RowCollection, ByVal destination As RowCollection, ByVal positionIndex As Integer)
        'This check is to look for rows with the same name at the next level down in the destination
        Dim dRows As RowCollection
        Dim sRow As Row
        Dim dRow As Row

        'Do all source rows
        For Each sRow In source

            'Don't process the row representing the total
            If positionIndex <> 0 Or sRow.strDescription.ToString <> "TABTotalColumn" Then

                'Find a row in the coallation that matches sRow
                dRows = FindRows(destination, positionIndex, sRow.strDescription.ToString, sRow.strDescription.ToString)


                ' A match is found by description anywhere in the destination subtree, not
                ' only at this level. When nothing matches, the row is added with its
                ' description and its children are copied one level deeper. When a row
                ' matches, its children are merged only if the matched row has exactly one
                ' child; otherwise they go no further. The "TABTotalColumn" row is skipped
                ' only at level 0.
                If dRows Is Nothing OrElse dRows.Count = 0 Then

                    'No match so add the source row and its children
                    dRow = destination.Add(sRow.strDescription, , , , , sRow.strDescription)

                    'Move any children to the row
                    MoveRows(sRow.Rows, dRow.Rows, positionIndex + 1)

                Else
                    'We think we have found a match at this level

                    'Now get the Destination row that matched
                    dRow = dRows(0)

                    'Not flaged as the 1st column claculates the total at that level
                    flag = True


                    'Lets see if we need to go down another level
                    If sRow.Rows.Count > 0 Then
                        'Check the dest. only has one child?
                        If dRow.Rows.Count = 1 Then
                            'Recurse the routine
                            MoveRows(sRow.Rows, dRow.Rows, positionIndex + 1)
                        Else
                            'Stop here as we have reached the detail level
                        End If
                    End If
                End If
            End If
        Next


    End Sub

    'Looks at the type of tree this is and return rows that match the positionIndex level - used to find next level
    Protected Function FindRows(ByVal rows As RowCollection, ByVal positionIndex As Integer, Optional ByVal name As String = "", Optional ByVal id As String = Nothing) As RowCollection

        ' positionIndex and name play no part here; matching uses id alone.
        FindRows = FindRows(rows, id)
        If Not FindRows Is Nothing Then Return FindRows

        Return Nothing

    End Function

    'Locates rows that match name and id - used to find next level
    Private Function FindRows(ByVal rows As RowCollection, ByVal id As String) As RowCollection

        Dim row As Row
        Dim foundRows As RowCollection

        'First check if the rows have the correct ID
        'I am using not empty as this is what trees are using instead of nothing
        If Not id = "" Then
            ' VB string equality treats Nothing as "". An empty or Nothing id therefore never
            ' matches directly, and the search only recurses down to the leaves and returns
            ' Nothing.
            For Each row In rows
                If row.strDescription.ToString = id.ToString Then
                    If FindRows Is Nothing Then FindRows = New RowCollection
                    FindRows.Add(row)
                End If
            Next
            If Not FindRows Is Nothing Then Return FindRows
        End If

        'No rows found so use their children
        For Each row In rows
            foundRows = FindRows(row.Rows, id)
            If Not foundRows Is Nothing AndAlso foundRows.Count > 0 Then
                Exit For
            End If

        Next

        ' Result is either Nothing or a non-empty collection.
        Return foundRows

    End Function

    Protected ReadOnly Property Data() As Data
        Get
            Return mergedData
        End Get
    End Property


    Public Function GetColumnIDs() As String()

        GetColumnIDs = Data.GetColumnIDs()


    End Function



    'This routine deals with the addition of all data and sorting if necesssary

    'NEED TO NOT ADD A TOTAL TO A ROW AT THE FINAL LEVEL

    'This function passes the last value on the list to the next and then does each one at a time
    Protected Sub SortData(ByRef rows As RowCollection)

        Dim row As Row
        Dim sID As String

        'Check if we need to do a sort
        If Data.AutoSort Then

            'Sort the PARENT ROWs
            rows.Sort()

            'Do each PARENT row in turn
            For Each row In rows



                ' Profit and Loss rows are sorted with their siblings, but their children keep
                ' their order.
                If row.strDescription <> "Profit" And row.strDescription <> "Loss" Then

                    sID = row.strDescription.ToString
                    'Check for children
                    If row.Rows.Count > 0 Then
                        SortData(row.Rows)
                    End If

                End If

            Next

        End If

    End Sub

    'Merges the total rows together
    'Go and find a total line and add new total to it, then bring through the total line to new Mergedata

    'Can only add a total at the DetailRow Level

    'Now does the sort by column when a total is clicked
    Protected Sub MergeRows(ByRef pRows As RowCollection)

        Dim pRow As Row


        'Find each row, recurse if necessary
        For Each pRow In pRows

            If pRow.Rows.Count > 0 Then

                'Drop through the routine
                MergeRows(pRow.Rows)


            End If

        Next

    End Sub

    ''' <summary>
    ''' Calls GetRowsByDescription once per level, so positionIndex n means n+1 filters. The
    ''' first filter uses name; deeper calls use the empty default.
    ''' </summary>
    Private Function FindRows(ByVal rows As WorkingCapitalRowCollection, ByVal positionIndex As Integer, Optional ByVal name As String = "") As WorkingCapitalRowCollection

        If positionIndex = 0 Then

            FindRows = rows.GetRowsByDescription(name)
        Else
            FindRows = FindRows(rows.GetRowsByDescription(name), positionIndex - 1)
        End If

    End Function

    Protected Sub MergeRows(ByRef pRows As WorkingCapitalRowCollection)

        Dim pRow As WorkingCapitalRow


        'Find each row, recurse if necessary
        For Each pRow In pRows

            If pRow.WorkingCapitalRows.Count > 0 Then

                'Drop through the routine
                MergeRows(pRow.WorkingCapitalRows)

            End If

        Next

    End Sub


    ''' <summary>
    ''' One total slot per column group. positionGroup is 1-based, so a value of 0 or above the
    ''' group count throws IndexOutOfRangeException.
    ''' </summary>
    Public Function GetTotalLeft() As Decimal()
        'Once called, does not add the Grant Total to the array - up to user to do this.
        Dim nColumns As Integer
        Dim dTotals() As Decimal
        Dim row As Row

        nColumns = Me.Data.ColGroups.Count

        ' ReDim takes the upper bound, so n groups give slots 0..n-1. With no groups the array
        ' is empty.
        ReDim dTotals(nColumns - 1)

        'Grab the Grand Total of each row 
        For Each row In Me.Data.Rows
            'Should get FIRST totals.
            If row.bShowInLeftColumn <= True Then
                'Can be a problem with adding up totals for non-summing rows.
                dTotals(row.positionGroup - 1) = dTotals(row.positionGroup - 1) + row.ColByGroup(0).Value
            End If
        Next

        'Returns the total(s) per column
        Return dTotals

    End Function

    ''' <summary>
    ''' First column-group value of the last total row. CDec throws if that value is not
    ''' numeric.
    ''' </summary>
    Public Function GetFinalTotal() As Decimal


        Return Me.Data.Rows.LastTotal().ColByGroup(0).Value

    End Function


    ''' <summary>
    ''' Like GetTotalLeft, but sums every top-level row without the left-column filter.
    ''' </summary>
    Public Function GetTotalRight() As Decimal()

        Dim nColumns As Integer
        Dim dTotals() As Decimal
        Dim row As Row

        nColumns = Me.Data.ColGroups.Count

        ReDim dTotals(nColumns - 1)

        'Grab the Grand Total of each row 
        For Each row In Me.Data.Rows
            'Can be a problem with adding up totals for non-summing rows.
            dTotals(row.positionGroup - 1) = dTotals(row.positionGroup - 1) + row.ColByGroup(0).Value
        Next

        'Returns the total(s) per column
        Return dTotals

    End Function

    Protected Sub InsertColGroupTotal(ByRef cols As ColGroupCollection, ByVal total As Decimal, ByVal bShowPercent As Boolean, Optional ByVal bShowBudget As Boolean = False, Optional ByVal sign As Integer = 1)


        ' sign flips the stored total: pass -1 to show it negated.
        cols.Add(Nothing, sign * total, bShowPercent, bShowBudget)


    End Sub


    'We will pass in the datarow now
    Protected Sub InsertRowsTotal(ByRef rows As RowCollection, ByVal total As Decimal, ByVal bShowPercent As Boolean, Optional ByVal bShowBudget As Boolean = False, Optional ByVal sign As Integer = 1)

        ' The seventh positional argument of Add carries sign * total.
        Dim Row As Row

        'Range is the Column data it refers back to
        Row = rows.Add(, , , , , , sign * total)

    End Sub

End Class
