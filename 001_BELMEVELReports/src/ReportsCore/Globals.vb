' Gathers report-wide helpers into one module: a shared date format, the annexure period, and
' functions for profit and loss figures, template loading, Windows Forms binding conversion,
' hashtable lookup, day book search display and period grouping. Because it is a module,
' ReportsCore code can call its members without naming Globals.
Imports BELMEVEL
Imports BELMEVEL.Transaction
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports BELMEVEL.DAL
Imports BELMEVEL.UI

Namespace ReportsCore
Public Module Globals

	Public DT_FORMAT As String

    ''' <summary>The period (month) the annexure reports run for.</summary>
    Public Period As Integer

    Public Function GetProftLossNettValue(ByVal param As ParamProfitLoss) As Decimal

    End Function

    Public Function GetProftLossNettValue(ByVal param As ParamProfitLoss, ByRef cGross As Decimal) As Decimal

    End Function

    Public Function LoadTemplate(ByVal fileName As String) As Object

    End Function

    ''' <summary>
    ''' Shaped as a ConvertEventHandler, so it and the Parse handler below fit a Binding's Format
    ''' and Parse events.
    ''' </summary>
    Public Sub ConvertEventArgsFormat(ByVal sender As Object, ByVal e As ConvertEventArgs)

    End Sub

    Public Sub ConvertEventArgsParse(ByVal sender As Object, ByVal e As ConvertEventArgs)

    End Sub

    Public Function ReverseBinding(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String) As Binding

    End Function

    Public Function ReturnNegative(ByVal cAmount As Object) As String

    End Function

    Public Function GetItem(ByVal ht As Hashtable) As Object

    End Function

    Public Function GetItem(ByVal ItemIndex As Integer, ByVal ht As Hashtable) As Object

    End Function

    Public Sub ShowSearchResultsInDayBook(ByVal dtSearchResult As DataTable, ByVal dtFromDate As Date, ByVal dtToDate As Date)

    End Sub

	Public Function GetPeriod(ByVal sGroupBy As String) As Integer

	End Function

	''' <summary>
	''' ByRef dates let the caller's period bounds be adjusted in place.
	''' </summary>
	Friend Function GetPeriodicity(ByRef dtStartDate As Date, ByRef dtEndDate As Date, ByVal period As ENUM_PERIOD) As ENUM_PERIOD

	End Function

End Module
End Namespace
