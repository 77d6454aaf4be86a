' Builds the report data for the material consumption summary from a single set of options.
' CreateData and DoWork both end in DataGenerate. DataGenerate hands DisplayOptions to a new
' MaterialConsumptionSummaryData and wraps the rows it returns in a fresh Data object.
' DisplayOptions must therefore be set before either call. The class has no base class, and its
' other members return Nothing or do nothing.
Imports Microsoft.VisualBasic

<Serializable()> Public Class MaterialConsumptionMergeData

#Region " Private member variable "
    Private options() As ParamMaterialConsumptionSummary
    Protected flag As Boolean
    Protected arrTotal As ArrayList
    Private mDisplayOptions As ParamMaterialConsumptionSummary
    Protected s As Hashtable
    ''' <summary>The next grid row to write; the screen passes it ByRef to its fill, which leaves it past the last row written.</summary>
    Public iRowIndex As Integer
#End Region

#Region "Public Constructor "
    Public Sub New()
    End Sub
#End Region

    Public Property DisplayOptions() As ParamMaterialConsumptionSummary
        Get
            Return mDisplayOptions
        End Get
        Set(ByVal Value As ParamMaterialConsumptionSummary)
            mDisplayOptions = Value
        End Set
    End Property

    Public Sub RemoveColumn(ByVal columnid As String)
    End Sub

    Public Function GetDisplayOptions() As ParamMaterialConsumptionSummary()
        Return Nothing
    End Function

    Public Sub ResetDisplayOptions()
    End Sub

    Private Function DeepCopy() As ParamMaterialConsumptionSummary
        Return Nothing
    End Function

    Public Sub UpdateDisplayOptions()
    End Sub

    Public Sub AddColumn(ByVal startDate As Date, ByVal endDate As Date, ByVal companyKey As Integer)
    End Sub

    Public Sub DoDisplay()
    End Sub

    Public Function DoWork() As Collection.MaterialConsumptionSummary.Data
        ' DisplayOptions is used as it stands, with no copy. A later change to it shows up in the
        ' next call, because each call builds its data anew.
        Return DataGenerate(DisplayOptions)
    End Function

    ''' <summary>
    ''' The merged report data the screen fills its grid from (what DoWork builds).
    ''' </summary>
    Public Function CreateData() As Collection.MaterialConsumptionSummary.Data
        ' Gives the same result as DoWork, with no caching, so each call queries again.
        Return DoWork()
    End Function

    Protected Sub Merge(ByVal data As Collection.MaterialConsumptionSummary.Data)
    End Sub

    Public Sub GenarateMergeData()
    End Sub

    Protected Sub MergeRows(ByRef pRows As Collection.MaterialConsumptionSummary.RowCollection)
    End Sub

    Public Function FindRows(ByVal rows As Collection.MaterialConsumptionSummary.RowCollection, ByVal name As String, Optional ByVal id As String = Nothing) As Collection.MaterialConsumptionSummary.RowCollection
        Return Nothing
    End Function

    Protected Sub InsertColGroupTotal(ByRef cols As Collection.MaterialConsumptionSummary.ColGroupCollection, ByVal total As Decimal)
    End Sub

    Protected Sub InsertRowsTotal(ByRef rows As Collection.MaterialConsumptionSummary.RowCollection, ByVal total As Decimal)
    End Sub

    Public Function GetTotal() As Decimal()
        Return Nothing
    End Function

    Private Function Display() As ParamMaterialConsumptionSummary()
        Return Nothing
    End Function

    Public Sub WeekDate(ByVal options() As ParamMaterialConsumptionSummary)
    End Sub

    ''' <summary>The data of one set of options (MaterialConsumptionSummaryData's rows).</summary>
    Private Function DataGenerate(ByVal options As ParamMaterialConsumptionSummary) As Collection.MaterialConsumptionSummary.Data
        ' A new Data object per call means results from earlier calls are never shared or
        ' refilled.
        Dim data As New Collection.MaterialConsumptionSummary.Data
        ' A new generator is created for every call, so no state carries over. GetData returns
        ' Object, and the CType raises InvalidCastException if the generator hands back anything
        ' other than a RowCollection.
        data.Rows = CType(New MaterialConsumptionSummaryData With {.Options = options}.GetData(), Collection.MaterialConsumptionSummary.RowCollection)
        Return data
    End Function

    Public Function GetColumnIDs() As String()
        Return Nothing
    End Function

End Class
