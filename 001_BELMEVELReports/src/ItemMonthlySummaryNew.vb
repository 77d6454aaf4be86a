Imports Microsoft.VisualBasic
Imports Collection = BELMEVEL.Reports.Collection
Imports System
<Serializable()> Public Class ItemMonthlySummaryNew
    Implements IReportData

    Public DisplayOptions As ParamItemMonthlySummary
    Private data As Collection.ItemMonthlySummary.MainRow
    Private ColumnID As Integer
    Private dtStartDt As System.DateTime
    Private dtEndDt As System.DateTime
    ''' <summary>
    ''' These are declared As Object rather than Decimal, so they start as Nothing, not 0, until
    ''' assigned.
    ''' </summary>
    Private GrandTotalConsum As Object
    Private GrandTotalInAmount As Object
    Private GrandTotalOutAmount As Object
    Private GrandTotalClosingAmount As Object
    Private AvgTotalInAmount As Object
    Private AvgTotalOutAmount As Object
    Private AvgTotalClosingAmount As Object

    ''' <summary>
    ''' This is a class, not a structure, so every variable holding one refers to the same
    ''' Quantity and Amount.
    ''' </summary>
    Private Class OpeningValue
        Public Quantity As Decimal
        Public Amount As Decimal
    End Class
    ''' <summary>
    ''' There is no return type, so the result is Object.
    ''' </summary>
    Private Function Multicurrency(ByVal Multipler As Decimal)

    End Function

    Private Sub GetItemMonthlyRows(ByVal rows As Collection.ItemMonthlySummary.MonthlyRowCollection, ByVal Multipler As Decimal)

    End Sub

    Public Function GetData() Implements IReportData.GetData

    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get

        End Get
        Set(ByVal Value As Object)

        End Set
    End Property

    Private Function GetMonthlyRowCollection(ByVal bInternal As Boolean) As Collection.ItemMonthlySummary.MonthlyRowCollection

    End Function

    Private Sub CalculateHighLowBalances()
    End Sub

    Private Function CheckNull(ByVal value As Object) As Decimal

    End Function

End Class
