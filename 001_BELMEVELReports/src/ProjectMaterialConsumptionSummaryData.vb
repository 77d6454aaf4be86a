Imports System.Data.SqlTypes
Imports BELMEVEL.Reports.Collection
Imports BELMEVEL.Reports.Collection.MaterialConsumptionSummary

''' <summary>
''' Report data for the project material consumption summary. GetData builds the output, then
''' returns what ParentOnly gives.
''' </summary>
<Serializable()> _
Public Class ProjectMaterialConsumptionSummaryData : Implements IReportData
    Private ColumnID As String
    Private DisplayOptions As ParamMaterialConsumptionSummary
    Private sProjectIDs As String
    Private dtGodowns As DataTable

    Public Function GetData() As Object Implements IReportData.GetData
        Dim sSQL As String
        ' Rethrown with the original stack, so ParentOnly runs only after GenerateData
        ' succeeds.
        Try

            'Create Output Table
            GenerateData()

        Catch
            Throw
        End Try

        'All done
        GetData = ParentOnly()
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return DisplayOptions
        End Get
        Set(ByVal Value As Object)
            DisplayOptions = Value
        End Set
    End Property

    ''' <summary>The top rows (those under no parent), each holding its child rows.</summary>
    Private Function ParentOnly() As RowCollection
        Return GetChildRows(0)
    End Function

    Private Function GetChildRows(ByVal parentID As Integer) As RowCollection
        Dim rows As RowCollection
    End Function

    Private Sub GenerateData()
        Dim iCostCentreID As Integer
        Dim iCurrentCostCentreId As Integer
        Dim sSQL As String
        Dim sSQLHead As String
        Dim iCnt As Integer
        Dim head As Collection.MaterialConsumptionSummary.Head
        Dim datStartingDate As Date
        Dim clo As ColumnGroupCollection
        Dim col As ColumnGroup
        Dim rows As RowCollection
        Dim row As Row
        Dim cols As ColGroupCollection
        Dim newCol As ColumnGroup
        Dim col1 As ColumnGroupCollection

    End Sub

    Private Function GetClosingStockValueStockSummary(ByVal iGodownID As Integer) As StockDetails

        Dim dQuantity As Decimal
        Dim dAmount As Decimal
        Dim dRate As Decimal


        ' Argument order is quantity, amount, rate.
        Return New StockDetails(dQuantity, dAmount, dRate)


    End Function

    ''' <summary>
    ''' Works on column groups. The overload below takes a row tree and starts at the parent
    ''' rows.
    ''' </summary>
    Private Sub SetColGroupID(ByRef cols As ColGroupCollection)
        Dim col As ColGroup
        Dim count As Integer

        'Counter at level one
    End Sub

    'Sets the unique ID on the tree - This is called by the build row function so starts only at parent
    'Each node needs to know its parent

    Private Sub SetColGroupID(ByVal rows As RowCollection)
        Dim row As Row
        Dim count As Integer
        Dim tempIDString As String


    End Sub

End Class
