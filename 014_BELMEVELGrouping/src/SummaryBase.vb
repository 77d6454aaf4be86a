#Region " SummaryBase class "

''' <summary>
''' Base of the summaries: each group gets its own instance, and Combine adds one record to it.
''' </summary>
Public MustInherit Class SummaryBase
    Implements IDisposable

    ''' <summary>
    ''' Engine.CreateSummaries calls this once per record in a group's RecordRowCollection, passing
    ''' the descriptor that owns this instance. The descriptor's Field and Engine let an
    ''' implementation read the record's value through Engine.GetValue. A group keeps all the
    ''' records beneath it, so a parent's summary also covers its sub-groups.
    ''' </summary>
    Public MustOverride Sub Combine(ByVal sd As SummaryDescriptor, ByVal record As Object)

    ''' <summary>
    ''' Empty here, so derived classes that hold nothing to release can override it with no cleanup.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub
End Class
#End Region

#Region " CountSummary class "

''' <summary>
''' Counts how many records were combined, whatever their field values are.
''' </summary>
Public Class CountSummary
    Inherits SummaryBase

    Private valueCount As Integer

    Public Function Count() As Integer
        Return valueCount
    End Function

    ''' <summary>
    ''' Shared factory that fits SummaryDescriptor.CreateSummaryDelegate. Engine asks for a fresh
    ''' instance per group before each calculation, so every count starts at zero.
    ''' </summary>
    Public Shared Function CreateSummaryDelegate() As SummaryBase
        Return New CountSummary
    End Function

    Public Overrides Function ToString() As String
        Return Me.valueCount.ToString
    End Function

    ''' <summary>
    ''' The record is not inspected, so a group holding 3 records reports 3 even when the field is
    ''' null in some of them.
    ''' </summary>
    Public Overrides Sub Combine(ByVal sd As SummaryDescriptor, ByVal record As Object)
        Me.valueCount += 1
    End Sub

End Class
#End Region


#Region " SumSummary class"

Public Class SumSummary
    Inherits SummaryBase

    Private value As Object

    Public Function Sum() As Object
        Return value
    End Function

    Public Shared Function CreateSummaryDelegate() As SummaryBase
        Return New SumSummary
    End Function

    Public Overrides Function ToString() As String
        Return Me.value.ToString
    End Function

    Public Overrides Sub Combine(ByVal sd As SummaryDescriptor, ByVal record As Object)
        ' value starts as Nothing, which CType reads as 0. Sums as Decimal, so fractions are
        ' kept; DBNull throws InvalidCastException.
        value = CType(value, Decimal) + CType(sd.Engine.GetValue(sd.Field, record), Decimal)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub
End Class

#End Region

#Region " LastValueSummary class"

''' <summary>
''' Keeps the field value of the most recently combined record, which depends on the order of the
''' group's RecordRowCollection.
''' </summary>
Public Class LastValueSummary
    Inherits SummaryBase

    Private value As Object


    Public Function LastValue() As Object
        Return value
    End Function

    Public Shared Function CreateSummaryDelegate() As SummaryBase
        Return New LastValueSummary
    End Function

    Public Overrides Function ToString() As String
        Return Me.value.ToString
    End Function

    Public Overrides Sub Combine(ByVal sd As SummaryDescriptor, ByVal record As Object)
        value = sd.Engine.GetValue(sd.Field, record)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub
End Class
#End Region


#Region " LastValueSummaryWithoutZero class "

''' <summary>
''' Works like LastValueSummary, but it skips any value that converts to integer zero. For values 5
''' then 0 it keeps 5. When nothing has been kept, ToString returns an empty string.
''' </summary>
Public Class LastValueSummaryWithoutZero
    Inherits SummaryBase

    Private value As Object


    Public Function LastValue() As Object
        Return value
    End Function

    Public Shared Function CreateSummaryDelegate() As SummaryBase
        Return New LastValueSummaryWithoutZero
    End Function

    Public Overrides Function ToString() As String
        If value Is Nothing Then Return ""
        Return Me.value.ToString
    End Function

    Public Overrides Sub Combine(ByVal sd As SummaryDescriptor, ByVal record As Object)
        Dim ret As Object
        ret = sd.Engine.GetValue(sd.Field, record)
        ' CType rounds to the nearest Integer, so a value such as 0.4 counts as zero and is
        ' skipped. A value that cannot convert to Integer, DBNull included, throws
        ' InvalidCastException.
        If CType(ret, Integer) <> 0 Then
            value = ret
        End If
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub
End Class
#End Region

#Region " DistinctSummary class "

''' <summary>
''' Counts distinct field values, using each value as its own Hashtable key. For values 1, 2, 1 the
''' Count is 2.
''' </summary>
Public Class DistinctSummary
    Inherits SummaryBase

    Private distinctHT As Hashtable

    Public Function Values() As ICollection
        Return distinctHT.Values
    End Function

    Public Function Count() As Integer
        Return distinctHT.Count
    End Function

    Public Shared Function CreateSummaryDelegate() As SummaryBase
        Return New DistinctSummary
    End Function

    Public Overrides Function ToString() As String
        Return distinctHT.Count.ToString
    End Function

    Public Overrides Sub Combine(ByVal sd As SummaryDescriptor, ByVal record As Object)
        Dim value As Object

        value = sd.Engine.GetValue(sd.Field, record)

        ' Only a Nothing record makes GetValue return Nothing. A null database field comes back as
        ' DBNull.Value, which passes this check and counts as one distinct value.
        If value Is Nothing Then Exit Sub

        If distinctHT Is Nothing Then
            distinctHT = New Hashtable
        End If

        If Not distinctHT.ContainsKey(value) Then
            distinctHT.Add(value, value)
        End If
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub
End Class
#End Region

#Region " Int32AggregateSummary class"

''' <summary>
''' Tracks the maximum, minimum, sum and count of Int32 inputs. Unlike the other summaries, Combine
''' converts the object it receives straight to Int32 and never reads sd.Field through
''' Engine.GetValue.
''' </summary>
Public Class Int32AggregateSummary
    Inherits SummaryBase

    Private mMaximum As Integer
    Private mMinimum As Integer
    Private mSum As Integer
    Private mCount As Integer

    Public ReadOnly Property Maximum() As Integer
        Get
            Return mMaximum
        End Get
    End Property

    Public ReadOnly Property Minimum() As Integer
        Get
            Return mMinimum
        End Get
    End Property

    Public ReadOnly Property Sum() As Integer
        Get
            Return mSum
        End Get
    End Property
    Public ReadOnly Property Count() As Integer
        Get
            Return mCount
        End Get
    End Property

    Public ReadOnly Property Average() As Integer
        Get
            ' Uses integer division, which truncates: a sum of 7 over 2 values gives 3. A count of
            ' zero throws DivideByZeroException, which ToString avoids by checking mCount first.
            Return mSum \ mCount
        End Get
    End Property

    Public Shared Function CreateSummaryDelegate() As SummaryBase
        Dim av As New Int32AggregateSummary
        ' Assigning Nothing to an Integer field stores 0.
        av.mCount = Nothing
        av.mSum = Nothing
        av.mMaximum = Nothing
        av.mMinimum = Nothing

        Return av
    End Function

    Public Overrides Function ToString() As String
        Dim AverageValue As Integer

        If mCount > 0 Then AverageValue = Average

        Return "Max: " & mMaximum & ", Min: " & mMinimum & ", " & "Average: " & AverageValue
    End Function


    Public Overrides Sub Combine(ByVal sd As SummaryDescriptor, ByVal value As Object)
        Dim iv As Integer

        If Not value Is Nothing Then
            iv = CType(value, Int32)
            mCount += 1
            mSum += iv
            ' The mCount = 1 test lets the first value set both extremes. Without it, the starting
            ' 0 would stay as the minimum for all-positive input. For inputs 5 then 3, both
            ' extremes become 5, and then the minimum becomes 3.
            If mCount = 1 OrElse mMaximum < iv Then mMaximum = iv
            If mCount = 1 OrElse mMinimum > iv Then mMinimum = iv
        End If
    End Sub
End Class

#End Region
