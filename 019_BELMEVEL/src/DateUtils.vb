' Data sources that remember the last date range they were refreshed with and skip a refresh that
' repeats it. ListDataSource is a typed list that also keeps its owner, a row-adding handler and
' an optional selection function. Through IDataSource.GetValues it serves one string dictionary,
' and it raises Modified_Clone and then Modified when the range changes. ListDataSourceForVoucher
' keeps an owner and a modified handler and tracks the range the same way.
Imports System
Imports System.Collections.Generic
Imports System.Linq.Expressions

Public Class ListDataSource(Of T)
    Inherits List(Of T)
    Implements IDataSource

    Friend ReadOnly mSelf As Object
    ''' <summary>
    ''' Nothing when the list is built from values; set by the other two constructors.
    ''' </summary>
    Friend ReadOnly mHandler As AddRowsEventHandler(Of T)
    'Fields which are used for quick update
    Friend ReadOnly mSelectFunc As Func(Of T, Boolean)
    Friend mWhere As Expression(Of Func(Of T, Boolean))
    ''' <summary>
    ''' The one dictionary GetValues returns for any property name; Nothing until SetValues is
    ''' called.
    ''' </summary>
    Private mLstValues As Dictionary(Of String, String)
    ''' <summary>
    ''' Together with prevEndDate, the range from the last RefreshData call that got past the repeat
    ''' check.
    ''' </summary>
    Private prevStartDate As DateTime?
    Private prevEndDate As DateTime?
    Public Sub New(ByVal owner As Object, ByVal values As IEnumerable(Of T))
        ' The base List constructor copies the given values into this list; no handler is kept, so
        ' mHandler stays Nothing.
        MyBase.New(values)
        mSelf = owner
    End Sub
    Public Sub New(ByVal owner As Object, ByVal handler As AddRowsEventHandler(Of T))
        mSelf = owner
        mHandler = handler
    End Sub
    Public Sub New(ByVal owner As Object, ByVal selectFuncDel As Func(Of T, Boolean), ByVal handler As AddRowsEventHandler(Of T))
        mSelf = owner
        mSelectFunc = selectFuncDel
        mHandler = handler
    End Sub
    Public Event Modified_Clone(ByVal startDate As DateTime?, ByVal endDate As DateTime?)
    Public Event Modified(ByVal startDate As DateTime?, ByVal endDate As DateTime?)
    Public Function GetValues(ByVal propName As String) As System.Collections.Generic.Dictionary(Of String, String) Implements IDataSource.GetValues
        Return mLstValues
    End Function
    Public Sub SetValues(ByVal propName As String, ByVal lstValue As Dictionary(Of String, String))
        ' Replaces the dictionary rather than merging into it; propName is ignored, as it is in
        ' GetValues.
        mLstValues = lstValue
    End Sub
    Public Sub RefreshData(ByVal startDate As DateTime?, ByVal endDate As DateTime?)
        ' An equal range leaves without raising anything. If either side is a Nothing date, the
        ' comparison yields Nothing, which If treats as not true. So the first call, and any call
        ' with an open-ended range, always goes on to raise the events.
        If startDate = prevStartDate AndAlso endDate = prevEndDate Then Exit Sub
        prevStartDate = startDate
        prevEndDate = endDate
        ' Modified_Clone handlers run before Modified handlers for the same range.
        RaiseEvent Modified_Clone(startDate, endDate)
        RaiseEvent Modified(startDate, endDate)
    End Sub

End Class

#Region "Additional Expense"
Public Class ListDataSourceForVoucher
    Implements IListDataSource
    Private prevStartDate As DateTime?
    Private prevEndDate As DateTime?
    Public ReadOnly mHandler As ModifiedEventHandler
    Friend ReadOnly mSelf As Object
    Public Sub New(ByVal owner As Object, ByVal handler As ModifiedEventHandler)
        mSelf = owner
        mHandler = handler
    End Sub
    Public Sub RefreshData(ByVal startDate As DateTime?, ByVal endDate As DateTime?)
        ' Uses the same repeat rule as ListDataSource.RefreshData, including the case of a Nothing
        ' date.
        If startDate = prevStartDate AndAlso endDate = prevEndDate Then Exit Sub
        prevStartDate = startDate
        prevEndDate = endDate

    End Sub
End Class

#End Region
