Imports System.ComponentModel

''' <summary>
''' Builds the group tree from DataSource. It filters the records with RecordFilters, hangs
''' groups under PrimaryGroup by the GroupBy fields, and then works out summaries.
''' </summary>
Public Class Engine
    Implements IDisposable

    Private fields() As Reflection.PropertyInfo
    ''' <summary>
    ''' Maps field names to properties. Every GroupBy name and every summary Field must be a
    ''' key, or the lookups throw KeyNotFoundException.
    ''' </summary>
    Friend fieldDict As Dictionary(Of String, System.Reflection.PropertyInfo)
    Private t As Type
    Private mColumns As List(Of DataColumn)

    Private mDataSource As Object
    Private mFilteredRecords As IList
    Private mGroupBy As List(Of String)
    Private mRecordFilters As RecordFilterCollection
    Private mSummaries As SummaryDescriptorCollection
    Private mPrimaryGroup As GroupRow

    Friend isDataTable As Boolean

    Public Sub New()
        mGroupBy = New List(Of String)
        mRecordFilters = New RecordFilterCollection
        mSummaries = New SummaryDescriptorCollection
        mSummaries.Engine = Me
    End Sub

#Region " Properties "

    ' A collection of record filters used to filter the returned records from
    ' the datasource
    Public ReadOnly Property RecordFilters() As RecordFilterCollection
        Get
            Return mRecordFilters
        End Get
    End Property

    ' A collection of summary descriptors used to describe the summaries
    ' in the model
    Public ReadOnly Property Summaries() As SummaryDescriptorCollection
        Get
            Return mSummaries
        End Get
    End Property

    ''' <summary>
    ''' Setting only stores the reference. Nothing is rebuilt until Generate runs.
    ''' </summary>
    Public Property DataSource() As Object
        Get
            Return mDataSource
        End Get
        Set(ByVal value As Object)
            mDataSource = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the whole model on an add or a delete. Other change types, including
    ''' ItemChanged, leave the model as it was until Generate is called.
    ''' </summary>
    Private Sub ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)

        Select Case e.ListChangedType
            Case ListChangedType.ItemDeleted
                ' Regenerate the model
                Generate()
            Case ListChangedType.ItemAdded
                ' Regenerate the model
                Generate()
        End Select

    End Sub

    Public Property Columns() As List(Of DataColumn)
        Get
            Return mColumns
        End Get
        Set(ByVal Value As List(Of DataColumn))
            mColumns = Value
        End Set
    End Property

    ' A collection of fields used to group the records.
    ' The order of the columns represent the hierarchical
    ' grouping order
    Public Property GroupBy() As List(Of String)
        Get
            Return mGroupBy
        End Get
        Set(ByVal value As List(Of String))
            mGroupBy = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing until CreatePrimaryGroupObject runs. Each run replaces it with a new object, so
    ''' a GroupRow a caller still holds no longer belongs to the current tree.
    ''' </summary>
    Public ReadOnly Property PrimaryGroup() As GroupRow
        Get
            Return mPrimaryGroup
        End Get
    End Property


#End Region

#Region " Public Methods "
    ''' <summary>
    ''' Order matters. The root must exist and Filter must have filled mFilteredRecords before
    ''' the child groups are built from them, and summaries are worked out last. Each call
    ''' discards the previous tree.
    ''' </summary>
    Public Sub Generate()

        ' (re)create the primary group object
        CreatePrimaryGroupObject()
        ' Filter the data
        Filter()
        ' (re)create the child groups
        CreatePrimaryGroupObject(mPrimaryGroup.GroupRowCollection, 0)

        ' Calculate the summary values
        CalculateSummaries()
    End Sub

    Public Sub GenerateNew()

        ' (re)create the primary group object
        CreatePrimaryGroupObjectNew()
    End Sub

    Private Sub CreateFilteredPrimaryGroupObject()
        Dim r As IEnumerable

        r = mFilteredRecords

        ' Do not leave any group at level 0
        If Me.mGroupBy.Count = 0 Then Exit Sub
    End Sub

    Private Sub CreatePrimaryGroupObjectNew()
    End Sub

    ' Creates the group row objects for grouping levels 1 to n. The records
    ' are assigned to the RecordRowCollection property
    Private Sub CreateSingleGroup()
        Dim g As GroupRow
        Dim groupField As System.Reflection.PropertyInfo
        Dim lastField As System.Reflection.PropertyInfo
        Dim rows As IEnumerable
        Dim fRecords As IProperty
        Dim r As Object


        ' We wouldn't have a group row for the last grouping field
        ' as leaf level group records will not be aggregated for
        ' summaries
        lastField = fieldDict.Item(mGroupBy(mGroupBy.Count - 1))

        ' The data source must implement both IPropertyList and IProperty, or these casts
        ' throw InvalidCastException.
        rows = CType(Me.mDataSource, IPropertyList).List
        fRecords = CType(mDataSource, IProperty)

        ' Group rows for level 1 to n need to be created
        For Each row As DataRowView In rows

            Dim rf As RecordFilter
            Dim fld As String = CStr(row.Row.Item(0))
            ' mGroupBy(1) needs at least two GroupBy fields, or it throws
            ' ArgumentOutOfRangeException.
            rf = New RecordFilter(mGroupBy(1), FilterOperator.Equal, fld)
            Dim matches As Boolean = ApplyFilter(fld, rf)
            ' If the record matches the filter create a new group row
            If matches Then
                ' g is only assigned and used under the same condition, so each matching row
                ' gets its own new group.
                g = New GroupRow(Me, row.Row.Item(0).ToString)

                ' Create and add to the summaries collection the summary objects
                CreateSummaries(g, 0)
            End If

            ' Add the record to the group row RecordRowCollection
            If matches Then
                g.RecordRowCollection.Add(fRecords.GetValue(row))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only the descriptor at index is handled. It is read from PrimaryGroup, so mPrimaryGroup
    ''' must already be set. The group gets its own copy, so each group keeps its own result.
    ''' </summary>
    Private Sub CreateSummaries(ByVal g As GroupRow, ByVal index As Integer)
        Dim Summaries As SummaryDescriptorCollection
        Dim sd As SummaryDescriptor

        Summaries = mPrimaryGroup.SummaryRow.Summaries
        sd = Summaries.Item(index)
        g.SummaryRow.Summaries.Add(sd.Name, sd.Field, sd.CreateSummary)
        g.SummaryRow.Summaries.Item(index).SummaryObject = sd.CreateSummary()
    End Sub

    ''' <summary>
    ''' Each record must be a DataRow. Otherwise TryCast yields Nothing and .Item throws
    ''' NullReferenceException. A group is added for the first record of each first GroupBy
    ''' value.
    ''' </summary>
    Private Sub CreatePrimaryGroupObjectNew(ByVal dr As Object)
        Dim g As GroupRow
        Dim r As GroupRow


        g = New GroupRow(Me, TryCast(dr, DataRow).Item(Me.mGroupBy.Item(0)).ToString)
        r = mPrimaryGroup.GroupRowCollection.Find(Function(x) x.Name = g.Name)
        If r IsNot Nothing Then Exit Sub

        ' Create and add to the summaries collection the summary objects
        For i As Integer = 0 To mSummaries.Count - 1
            CreateSummaries(g, i)
        Next
        mPrimaryGroup.GroupRowCollection.Add(g)
    End Sub

    ''' <summary>
    ''' mDataSource must implement IEnumerable at run time, or the loop throws
    ''' InvalidCastException. GroupBy must hold at least one field.
    ''' </summary>
    Public Sub CreatePrimaryGroupObject()
        Dim g As GroupRow
        Dim r As Object

        ' The root has an empty name. It only holds the first-level groups.
        mPrimaryGroup = New GroupRow(Me, "")
        mPrimaryGroup.SummaryRow.Summaries = mSummaries

        For Each r In mDataSource
            CreatePrimaryGroupObjectNew(r)
        Next
    End Sub
#End Region

#Region " Private Methods "
    ' Applies the filter in the RecordFilters propery to the records in the
    ' IEnumerable interface of the datasource. The datasource need not expose
    ' a non-generic IEnumerable for this to work. The filtered records are returned
    ' as an IList.
    Public Sub Filter()
        Dim criteria As RecordFilter
        ' This local shadows the field of the same name. The field is replaced only at the
        ' end, so a throw partway through leaves the previous filtered list in place.
        Dim mFilteredRecords As New ArrayList
        Dim rows As IEnumerable
        Dim fRecords As IProperty
        Dim passesFilters As Boolean

        ' Filters test the DataRowView, but what IProperty.GetValue returns for that row is
        ' what gets stored.
        rows = CType(mDataSource, IPropertyList).List
        fRecords = CType(mDataSource, IProperty)

        Dim r As DataRowView
        ' Every item must be a DataRowView. The typed loop variable throws
        ' InvalidCastException on anything else.
        For Each r In rows
            passesFilters = True
            ' Filters are ANDed, and the first failing one ends the check. An empty filter
            ' list lets every record through. RecordFilters must not be Nothing.
            For Each criteria In mRecordFilters
                ' Delegate the filter logic to the ApplyFilter method
                If Not ApplyFilter(r, criteria) Then
                    passesFilters = False
                    Exit For
                End If
            Next
            If passesFilters = True Then
                mFilteredRecords.Add(fRecords.GetValue(r))
            End If
        Next
        Me.mFilteredRecords = mFilteredRecords
    End Sub

    ' Determines if the value in a field (represented by fieldName property of
    ' criteria) matches the filter criteria passed in. The comparison is
    ' performed using the comparison operator in the criteria object
    Private Function ApplyFilter(ByVal record As Object, ByVal recordFilter As RecordFilter) As Boolean
        ' Starts as a match, so a Nothing CompareValue or a Nothing record lets the record
        ' through.
        Dim match As Boolean = True

        ' - We will presume that a null for CompareValue means
        '   don't apply the filter

        If Not recordFilter.CompareValue Is Nothing Then
            ' A database null comes back as DBNull.Value, not Nothing. It therefore reaches
            ' the type check below and throws unless CompareValue is DBNull as well.
            Dim obj As Object = GetValue(recordFilter.FieldName, record)
            Dim valueType, compareType As Type

            If Not obj Is Nothing Then
                ' Get the basetype of the values under comparison and convert
                ' the value in the externalized column to an internal value when
                ' internal and external values are not the same
                valueType = obj.GetType
                ' Types must match exactly. For example, an Integer field holding 5 compared
                ' with 5L or 5D throws NotSupportedException even though the values are equal.
                compareType = recordFilter.CompareValue.GetType

                ' The field value must implement IComparable, or DirectCast throws
                ' InvalidCastException.
                Select Case recordFilter.CompareOperator
                    Case FilterOperator.Equal
                        ' Even though IComparable is more flexible (allows input of different
                        ' type values to be compared), we are imposing the restriction that
                        ' user specifies values of the same type
                        If valueType Is compareType Then
                            match = (DirectCast(obj, IComparable).CompareTo(recordFilter.CompareValue) = 0)
                        Else
                            Throw New NotSupportedException("Type of the compare value must match type of the value")
                        End If

                    Case FilterOperator.NotEqual
                        If valueType Is compareType Then
                            match = (DirectCast(obj, IComparable).CompareTo(recordFilter.CompareValue) <> 0)
                        Else
                            Throw New NotSupportedException("Type of the compare value must match type of the value")
                        End If

                    Case FilterOperator.LessThan
                        If valueType Is compareType Then
                            match = (DirectCast(obj, IComparable).CompareTo(recordFilter.CompareValue) < 0)
                        Else
                            Throw New NotSupportedException("Type of the compare value must match type of the value")
                        End If

                    Case FilterOperator.LessThanOrEqual
                        If valueType Is compareType Then
                            match = (DirectCast(obj, IComparable).CompareTo(recordFilter.CompareValue) <= 0)
                        Else
                            Throw New NotSupportedException("Type of the compare value must match type of the value")
                        End If

                    Case FilterOperator.GreaterThan
                        If valueType Is compareType Then
                            match = (DirectCast(obj, IComparable).CompareTo(recordFilter.CompareValue) > 0)
                        Else
                            Throw New NotSupportedException("Type of the compare value must match type of the value")
                        End If

                    Case FilterOperator.GreaterThanOrEqual
                        If valueType Is compareType Then
                            match = (DirectCast(obj, IComparable).CompareTo(recordFilter.CompareValue) >= 0)
                        Else
                            Throw New NotSupportedException("Type of the compare value must match type of the value")
                        End If

                    Case Else
                        Throw New NotSupportedException("Unknown CompareOperator")
                End Select
            End If
        End If

        Return match
    End Function
#End Region

#Region " Create Group Object for primary group "

    ' Creates the nested GroupRows for levels 1 to n-1. These GroupRow objects are
    ' added to the GroupRowCollection property
    Public Sub CreatePrimaryGroupObject(ByVal parentGroups As GroupRowCollection, ByVal level As Integer, Optional ByVal records As IList = Nothing)
        ' level must be a valid GroupBy index, and Filter must have run so mFilteredRecords is
        ' set. Each record must have the field. New children go into g's own collection, not
        ' parentGroups, so the outer loop is not disturbed. Every group keeps all the records
        ' under it, so its summaries cover its sub-groups too.
        Dim g As GroupRow
        Dim r As Object

        ' Level 0 sorts all the filtered records; a lower level only its parent's records.
        If records Is Nothing Then records = mFilteredRecords

        ' Fetch each group in the parentGroups collection
        For Each g In parentGroups
            ' Fetch the group by column value from the mFilteredRecords
            ' instance of IList that is completely filtered
            For Each r In records
                ' We are relying on the ToString method to carry the group name.
                If g.Name = GetValue(mGroupBy(level), r).ToString Then
                    g.RecordRowCollection.Add(r)
                    ' This is the driving call to create a sub-group from a group object
                    ' g (as parentGroup)
                    If level < mGroupBy.Count - 1 Then CreatePrimaryGroupObject(g, mGroupBy(level), r)
                End If
            Next
            If level < mGroupBy.Count - 1 Then CreatePrimaryGroupObject(g.GroupRowCollection, level + 1, g.RecordRowCollection)
        Next
    End Sub

    ' Create groups for levels 1 to n-1. The groups are added to the GroupRowCollection
    ' property
    Public Sub CreatePrimaryGroupObject(ByVal parentGroup As GroupRow, ByVal groupByFieldName As String, ByVal record As Object)
        ' groupByFieldName must not be the last GroupBy entry, because IndexOf + 1 would then
        ' be out of range and throw. A name not in GroupBy gives IndexOf -1, so the first
        ' field is used. A child of the same name is made only once.
        Dim r As GroupRow
        Dim childName As String

        ' The child is named by the record's value of the next group-by field
        childName = GetValue(Me.mGroupBy(Me.mGroupBy.IndexOf(groupByFieldName) + 1), record).ToString
        If parentGroup.GroupRowCollection.Exists(Function(x) x.Name = childName) Then Exit Sub
        r = New GroupRow(Me, childName)
        For i As Integer = 0 To mSummaries.Count - 1
            CreateSummaries(r, i)
        Next

        ' Free of the group by fields being used to control the grouping
        parentGroup.GroupRowCollection.Add(r)

    End Sub
#End Region

#Region " Calculate Summaries "

    ' Creates the aggregation objects for the summaries. Adds the actual
    ' summary object instances to the GroupRow.Summaries collection
    Public Sub CalculateSummaries()
        ' Itterate through the subgroup rows and aggregate
        ' summaries starting with the leaf group
        CreateSummaries(Me.mPrimaryGroup)
    End Sub

    Friend Sub CreateSummaries(ByVal g As GroupRow)
        Dim GroupRow As GroupRow
        Dim Summary As SummaryDescriptor

        ' Check if the group aggregation has been calculated
        If Not g.SummaryRow Is Nothing Then

            ' Calculate aggregates for each summary row for
            Dim sd As SummaryDescriptor

            For Each sd In g.SummaryRow.Summaries
                sd.SummaryObject = sd.CreateSummary()
            Next
        End If

        Dim r As Object
        ' g's own records, then each child group in turn.
        For Each r In g.RecordRowCollection
            ' Itterate through each record of the group and
            ' and pass in the GroupRow object that has aggregates
            For Each Summary In g.SummaryRow.Summaries
                Summary.SummaryObject.Combine(Summary, r)
            Next
        Next
        For Each GroupRow In g.GroupRowCollection
            CreateSummaries(GroupRow)
        Next
        Return
    End Sub
#End Region

#Region " Other Methods "
    ' Gets the value from the field for the given object instance.
    ' We need a field name and the instance data.
    Public Function GetValue(ByVal [field] As String, ByVal obj As Object) As Object
        Dim p As System.Reflection.PropertyInfo
        Dim res As Object = Nothing

        ' Nothing in gives Nothing out. Any other object must be a DataRowView, and an unknown
        ' column name makes the indexer throw. fieldDict is not consulted here.
        If obj Is Nothing Then Return Nothing
        Return CType(obj, DataRowView).Item(field)
    End Function

#End Region

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Private disposedValue As Boolean
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub
#End Region

    Private groupsDict As Dictionary(Of Object, GroupRow)
    Private groupByField As System.Reflection.PropertyInfo
End Class
