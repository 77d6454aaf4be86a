#Region "Imports"
Imports System
Imports System.Data
Imports ADODB
Imports Syncfusion.Grouping
Imports BELMEVEL.Reports.Collection
Imports Syncfusion.Grid.Grouping

#End Region

#Region "class StockGroupCategoryAnalysisData"
''' <summary>
''' Implements IDisposable, so callers should release an instance with Using or an explicit
''' Dispose call once the report rows are taken.
''' </summary>
<Serializable()> Public Class StockGroupCategoryAnalysisData
    Implements IReportData, IDisposable

    Public Displayoptions As ParamCategoryAnalysis
    Private xp As BaseMasterHierarchy
    Private TotalInQty As Decimal
    Private TotalOutQty As Decimal
    Private iLevel As Integer
    Private CurrentLevel As Integer
    Private rsCategory As Recordset
    Private rsShape As Recordset


    ''' <summary>
    ''' No return type is declared, so this returns Object. data is ByRef, so the caller's row
    ''' reference can be replaced.
    ''' </summary>
    Private Function Multicurrency(ByVal Multipler As Decimal, ByRef data As Collection.StockAnalysis.MainRow)

    End Function

    Private Sub GetStockAnalysisRows(ByVal rows As Collection.StockAnalysis.StockAnalysisRowArrayList, ByVal Multipler As Decimal)

    End Sub

    'get the Data
    Public Function GetData() As Object Implements IReportData.GetData
        Return Nothing
    End Function

    'get /set the Options
    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Object)
        End Set
    End Property


    Private Function Putdata() As Collection.StockAnalysis.MainRow
        Return Nothing
    End Function

    Private Sub GetShapeNew()
    End Sub


    Private Function PutCategoryItems(ByVal Id As Integer) As Collection.StockAnalysis.StockAnalysisRowArrayList
        Return Nothing
    End Function

    Private Function EvaluateXPath(ByVal xPath As String, ByVal sString As String) As String
        Return Nothing
    End Function


    ''' <summary>
    ''' parentRow is ByRef, so the callee may swap the caller's row for another instance, not
    ''' just update it.
    ''' </summary>
    Private Sub CalculateValues(ByVal ID As Integer, ByRef parentRow As Collection.StockAnalysis.StockAnalysisRow)

    End Sub


#Region "IDisposable Members"


    Public Sub Dispose() Implements IDisposable.Dispose

    End Sub

#End Region
End Class

#End Region
