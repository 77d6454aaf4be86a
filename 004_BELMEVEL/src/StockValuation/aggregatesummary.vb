'/////////////////////////////////////////////////////////////////////////////////
'//Purpose       : This file has custom summaries that can be applied to          //
'//                  Decimal/Double/Integer columns                                 //
'//////////////////////////////////////////////////////////////////////////////

Imports Syncfusion.Grouping

Namespace StockValuation
''' <summary>
''' Summary class used for decimal fields
''' </summary>
<Serializable()> _
Public NotInheritable Class DecimalAggregateSummary
    'Class inherits from SummaryBase
    Inherits SummaryBase

    ''Fields
    Private _sum As Decimal
    ''' <summary>
    ''' Sum and count start at 0, min at Decimal.MaxValue and max at Decimal.MinValue. Any real
    ''' value replaces them in Combine.
    ''' </summary>
    Private _min As Decimal
    Private _max As Decimal
    Private _count As Integer
    Public Shared Empty As DecimalAggregateSummary

    ''MethodName: Shared New
    ''Arguments:
    ''Returns: None
    ''Purpose: Shared constructor initializing private variables
    ''   
    Shared Sub New()
        ' Empty is the identity for Combine. Combining it with (1, 4, 4, 4) gives (1, 4, 4, 4),
        ' because Math.Min and Math.Max always pick the real values.
        Empty = New DecimalAggregateSummary(0, Decimal.MaxValue, Decimal.MinValue, 0)
    End Sub

    Public Shared Function CreateSummaryMethod(ByVal sd As Syncfusion.Grouping.SummaryDescriptor, ByVal record As Record) As Syncfusion.Collections.BinaryTree.ITreeTableSummary
        ' Every record yields the same shared Empty instance, and the record itself is not read.
        Return DecimalAggregateSummary.Empty
    End Function

    ''MethodName: New
    ''Arguments: icount, dmin, dmax, dsum - integer and decimals as count, minimum, maximum and sum values
    ''Returns: None
    ''Purpose: class constructor initializing values of the object
    ''   
    Public Sub New(ByVal icount As Integer, ByVal dmin As Decimal, ByVal dmax As Decimal, ByVal dsum As Decimal)
        'Property setting is initialises to set values of the object.    
        MyBase.New()
        Me._count = icount
        Me._min = dmin
        Me._max = dmax
        Me._sum = dsum
    End Sub

#Region "Readonly object properties"

    ''MethodName: Count
    ''Arguments:
    ''Returns: decimal
    ''Purpose: Read only property of count field
    ''   

    Public ReadOnly Property Count() As Decimal
        Get
            ' Count is stored as Integer but exposed as Decimal.
            Return CDec(Me._count)
        End Get

    End Property

    ''MethodName: Sum
    ''Arguments:
    ''Returns: decimal
    ''Purpose: Read only property for accessing sum value
    ''   
    Public ReadOnly Property Sum() As Decimal
        Get
            Return Me._sum
        End Get

    End Property

    ''MethodName: Minimum
    ''Arguments:
    ''Returns: Decimal
    ''Purpose: Read only property for accessing minimum value
    ''   
    Public ReadOnly Property Minimum() As Decimal
        Get
            Return Me._min
        End Get
    End Property

    ''MethodName: Maximum
    ''Arguments:
    ''Returns: Decimal
    ''Purpose: Read only property for accessing maximum value
    ''   
    Public ReadOnly Property Maximum() As Decimal
        Get
            Return Me._max
        End Get
    End Property

#End Region

    Public Overrides Function Combine(ByVal other As SummaryBase) As SummaryBase
        Return Me.Combine(CType(other, DecimalAggregateSummary))
    End Function


    ''MethodName: Combine
    ''Arguments: other - DecimalAggregateSummary object
    ''Returns: DecimalAggregateSummary object
    ''Purpose: Performs summary operations while filtering through the columns
    ''   
    Public Overloads Function Combine(ByVal other As DecimalAggregateSummary) As DecimalAggregateSummary
        ' Worked example: (count 2, min 1, max 5, sum 6) combined with (1, 3, 9, 9) gives (3, 1,
        ' 9, 15). A Decimal sum or Integer count past its range throws OverflowException.
        Return New DecimalAggregateSummary(_count + other._count, Math.Min(_min, other._min), Math.Max(_max, other._max), _sum + other._sum)
    End Function


    ''MethodName: ToString
    ''Arguments:
    ''Returns: String
    ''Purpose: Converts field values to string and concatenate  
    ''  
    Public Overrides Function ToString() As String
        ' "0.##" drops trailing zeros, so 12.50 prints as 12.5. Empty prints the extreme Decimal
        ' values.
        Return "Minimum=" & _min.ToString("0.##") & ", Maximum=" & _max.ToString("0.##") & ", Sum=" & _sum.ToString("0.##")
    End Function

End Class

''' <summary>
''' Serializable so the summary can travel with binary-serialized grid state. All of its fields are
''' value types.
''' </summary>
<Serializable()> _
Public NotInheritable Class DateSummary
    Inherits SummaryBase

    Private _min As Date
    Private _max As Date
    Private _count As Integer
    Public Shared Empty As DateSummary

    Shared Sub New()
        ' Date.MaxValue and Date.MinValue make Empty the identity for Combine, the same as for the
        ' decimal summary.
        Empty = New DateSummary(0, Date.MaxValue, Date.MinValue)
    End Sub

    Public Shared Function CreateSummaryMethod(ByVal sd As SummaryDescriptor, ByVal record As Record) As Syncfusion.Collections.BinaryTree.ITreeTableSummary
        Return DateSummary.Empty
    End Function

    Public Sub New(ByVal icount As Integer, ByVal dmin As Date, ByVal dmax As Date)
        'Property setting is initialises to set values of the object.    
        MyBase.New()
        Me._count = icount
        Me._min = dmin
        Me._max = dmax
    End Sub

    Public ReadOnly Property Count() As Decimal
        Get
            Return CDec(Me._count)
        End Get

    End Property

    Public ReadOnly Property Minimum() As Date
        Get
            Return Me._min
        End Get
    End Property

    Public ReadOnly Property Maximum() As Date
        Get
            Return Me._max
        End Get
    End Property

    Public Overrides Function Combine(ByVal other As SummaryBase) As SummaryBase
        Return Me.Combine(CType(other, DateSummary))
    End Function

    Public Overloads Function Combine(ByVal other As DateSummary) As DateSummary
        ' Worked example: a summary spanning 1 to 10 March combined with one spanning 5 to 20
        ' March spans 1 to 20 March, and the counts add.
        Return New DateSummary(_count + other._count, If(_min < other._min, _min, other._min), If(_max > other._max, _max, other._max))
    End Function

    Public Overrides Function ToString() As String
        ' Dates are formatted with the current culture.
        Return "Minimum=" & _min.ToString & ", Maximum=" & _max.ToString
    End Function

End Class
End Namespace
