Imports System.Data.SqlTypes
Imports BELMEVEL.Reports.Collection
Imports BELMEVEL.Reports.Collection.MaterialConsumptionSummary

''' <summary>
''' Report data for the material consumption summary. GetData builds the output, then returns
''' what ParentOnly gives.
''' </summary>
<Serializable()> _
Public Class MaterialConsumptionSummaryData : Implements IReportData
    Private ColumnID As String
    Private DisplayOptions As ParamMaterialConsumptionSummary
    Private sCentreID As String
    Private dtGodowns As DataTable

    Private Function Multicurrency(ByVal Multipler As Decimal)
        ' ****  Not Required
    End Function

    Public Function GetData() As Object Implements IReportData.GetData
        Dim sSQL As String
        ' The bare Throw rethrows with the original stack. ParentOnly is never reached after a
        ' failure.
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
        Dim rows As New RowCollection
        If parentID = 0 Then rows.Add(mHeading)
        Return rows
    End Function

    ''' <summary>The stock items' heading row GenerateData builds.</summary>
    Private mHeading As Row

    Private Sub GenerateData()
        Dim iCostCentreID As Integer
        Dim iCurrentCostCentreId As Integer
        Dim sSQL As String
        Dim sSQLHead As String
        Dim Head As BELMEVEL.Reports.Collection.MaterialConsumptionSummary.Head
        Dim datStartingDate As Date
        Dim clo As ColumnGroupCollection
        Dim col As ColumnGroup
        Dim rows As RowCollection
        Dim row As Row
        Dim cols As ColGroupCollection
        Dim newCol As ColumnGroup
        Dim col1 As ColumnGroupCollection

        ' One row per stock item the period consumed (sent out, valued at its average cost), with
        ' its opening, inward and closing values, under one heading row holding their totals (the
        ' item rows shown only when the options ask for the details).
        Dim heading As New Row With {.Particulars = "Stock Items", .Expandable = True, .Rows = New RowCollection}
        heading.Attributes("Name") = heading.Particulars
        heading.Attributes("Sign") = "S"
        For Each item As DataRow In ReportsCore.modDeclare.GetStockBalances(DisplayOptions.StartDate, DisplayOptions.EndDate).Rows
            If CDec(item("OutQuantity")) = 0 Then Continue For
            row = New Row With {.Particulars = item("Name").ToString(), .OpeningValue = CDec(item("OpeningValue")), .InwardValue = CDec(item("InAmount")),
                                .Consumption = CDec(item("OutValue")), .ClosingValue = CDec(item("ClosingValue"))}
            heading.OpeningValue += row.OpeningValue
            heading.InwardValue += row.InwardValue
            heading.Consumption += row.Consumption
            heading.ClosingValue += row.ClosingValue
            heading.Rows.Add(row)
        Next
        ' Without the details (or any item) the heading is a row of its own with the totals.
        heading.Expandable = DisplayOptions.Detailed AndAlso heading.Rows.Count > 0
        mHeading = heading
    End Sub

    ''' <summary>
    ''' StockDetails takes quantity, amount and rate in that order.
    ''' </summary>
    Private Function GetClosingStockValueStockSummary(ByVal iGodownID As Integer) As StockDetails

        Dim dQuantity As Decimal
        Dim dAmount As Decimal
        Dim dRate As Decimal

        Try
            Return New StockDetails(dQuantity, dAmount, dRate)
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The ByRef overload works on column groups. The ByVal overload below takes a row tree and
    ''' starts only at the parent rows.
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
