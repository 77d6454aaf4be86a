#Region "Imports"
Imports System
Imports System.Data
Imports BELMEVEL.Reports.Collection
Imports Win = Syncfusion.Windows.Forms
#End Region

#Region " class VoucherRegisterData "
''' <summary>
''' Marked Serializable, so every field here is serialized with the report unless marked
''' NonSerialized, and any field type added here must itself be serializable.
''' </summary>
<Serializable()> Public Class VoucherRegisterData
    Implements IReportData

    Public DisplayOptions As ParamVoucherRegister
    Private rsVchCount As ADODB.Recordset
    Private rsCancelledCountX As ADODB.Recordset
    Private dtVoucherCount As DataTable


#Region "declare constructor"


    Public Sub New()

    End Sub
#End Region


#Region "Multi-Currency"

    ''' <summary>
    ''' No return type is declared, so this returns Object. data is ByRef, so the callee may
    ''' replace the caller's row reference as well as change its values.
    ''' </summary>
    Private Function Multicurrency(ByVal Multipler As Decimal, ByRef data As Collection.MonthlyVoucherRegister.MainRow)

    End Function

#End Region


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

    Private Function ShowGrid() As Collection.MonthlyVoucherRegister.MainRow
        Return Nothing
    End Function

    Private Function GetMonthData() As Collection.MonthlyVoucherRegister.MonthlyFundFlowRowCollection
        Return Nothing
    End Function

    Private Function GetMonthDataNew() As Collection.MonthlyVoucherRegister.MonthlyFundFlowRowCollection
        Return Nothing
    End Function

    Private Function GetDailyData() As Collection.MonthlyVoucherRegister.MonthlyFundFlowRowCollection
        Return Nothing
    End Function

    Private Function GetWeekData() As Collection.MonthlyVoucherRegister.MonthlyFundFlowRowCollection
        Return Nothing
    End Function

    Private Function GetWeekDataNew() As Collection.MonthlyVoucherRegister.MonthlyFundFlowRowCollection
        Return Nothing
    End Function

    ''' <summary>
    ''' All four arguments are ByRef, so any change made inside to the row index, the amount
    ''' column or either date is seen by the caller after the call.
    ''' </summary>
    Private Function FillWeekData(ByRef datarow As Integer, ByRef iAmountCol As Integer, ByRef dtTemp As Date, ByRef dtTempEndDt As Date) As Collection.MonthlyVoucherRegister.MonthlyFundFlowRow
        Return Nothing
    End Function

    ''' <summary>
    ''' Both dates are ByRef, so moving either one inside carries over to the caller's next
    ''' step.
    ''' </summary>
    Private Function FillWeekDataNew(ByRef iAmountCol As Integer, ByRef dtTemp As Date, ByRef dtTempEndDt As Date) As Collection.MonthlyVoucherRegister.MonthlyFundFlowRow
        Return Nothing
    End Function

    ''' <summary>
    ''' iAmountCol is passed by value while iStep and row are ByRef. Only changes to the last
    ''' two reach the caller.
    ''' </summary>
    Private Sub FillCount(ByVal iAmountCol As Integer, ByRef iStep As Integer, ByRef row As Collection.MonthlyVoucherRegister.MonthlyFundFlowRow)
    End Sub

    Private Function GetVchName() As String
        Return Nothing
    End Function

    Private Sub GetVoucherCount()
    End Sub

    Private Sub GetVoucherCountNew()
    End Sub

End Class
#End Region
