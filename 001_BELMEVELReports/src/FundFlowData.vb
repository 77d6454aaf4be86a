Imports Microsoft.VisualBasic
Imports System
Imports ADODB

''' <summary>
''' Serializable covers every instance field, so any field added here must be of a serializable
''' type or be marked NonSerialized.
''' </summary>
<Serializable()> Public Class FundFlowData
    Implements IReportData

    Public DisplayOptions As ParamFundFlow
    Private ColumnId As String

    Private data As Collection.BalanceSheet.Data
    Private cNett As Decimal
    Private rsGroup As ADODB.Recordset
    Private rsOpenBal As ADODB.Recordset
    'For Forex
    'Variables are used
    Private rsForex, rsOpForex, rsLedgerForex As ADODB.Recordset
    ' Added dec 01 2011 for faster Process
    Private rsIndex As ADODB.Recordset
    ''' <summary>
    ''' Hashtable keys are unique. Add with a key already present throws, while assigning
    ''' through the indexer replaces the old value.
    ''' </summary>
    Private dicFlow As System.Collections.Hashtable
    Private dicOpBal As System.Collections.Hashtable
    ' This is added for maintain the stok of closing to opsing
    Private dicStock As System.Collections.Hashtable
    Private lAutoColGroup As Integer
    Private cTotalSource As Decimal
    Private cTotalApplication As Decimal
    Private cForexGainLoss As Decimal
    Private cSalesBillsPending As Decimal
    Private cPurchaseBillsPending As Decimal
    Private cSalesClear As Decimal
    Private cPurchaseClear As Decimal
    Private cOpeningStock As Decimal
    Private cClosingStock As Decimal

    Public Function GetData() Implements IReportData.GetData
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
        End Get
        Set(ByVal Value As Object)
        End Set
    End Property

    ''' <summary>
    ''' There is no As clause on the return, so the result is typed Object.
    ''' </summary>
    Private Function Multicurrency(ByVal Multipler As Decimal)
    End Function

    Private Sub PopulatePositionIndex(ByRef rows As Collection.BalanceSheet.RowCollection)
    End Sub

    Private Sub SetColGroupIDTotal(ByRef cols As Collection.BalanceSheet.ColGroupCollection)
    End Sub

    Private Function getPositionIndex(ByVal id As String) As Integer
    End Function

    Private Sub ShowGrid()
    End Sub

    Private Sub FillSources()
    End Sub

    ''' <summary>
    ''' IsInflow is ByRef, so the callee can change the caller's flag.
    ''' </summary>
    Private Function FillData(ByRef IsInflow As Boolean, ByVal column As Collection.BalanceSheet.Column) As Decimal
    End Function

    Private Sub FillApplications()
    End Sub

    ''' <summary>
    ''' These parameters share the names of the total fields and hide them inside the method.
    ''' Only an assignment to cTotalApplication reaches the caller, because it alone is ByRef.
    ''' </summary>
    Private Sub PutGrandTotal(ByVal cTotalSource As Decimal, ByRef cTotalApplication As Decimal)
    End Sub

    Private Sub PutPercent()
    End Sub

    Private Sub CalculatePercentage(ByRef col As Collection.BalanceSheet.Column, ByVal cTotal As Decimal)
    End Sub

    Private Sub CalculatePercentageWc(ByVal cTotal As Decimal)
    End Sub

    Private Sub FillWorkingCapital(ByVal data As Collection.BalanceSheet.Data)
    End Sub

    Public Function GetOpeningBalance(ByVal sDateSql As String) As Object
    End Function

    Private Sub GetTotalAmount()
    End Sub

    Private Function GetGroupDetail() As ADODB.Recordset
    End Function


End Class
