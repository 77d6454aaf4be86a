' Report data source for RG23 C Part I. Assigning Options casts the value to ParamRG23_C_PartI,
' stores it, and then calls FillDataSet.
Imports log4net
Imports System.Data.SqlClient
Imports BELMEVEL.DAL

Public Class RG23CPartIData
	Implements IReportData

	Private ds As DataSet
	Private DisplayOptions As ParamRG23_C_PartI

	Private Sub FillDataSet()

	End Sub

	Public Function GetData() As Object Implements IReportData.GetData

	End Function

	Public Property Options() As Object Implements IReportData.Options
		Get
			Return Me.DisplayOptions
		End Get
		Set(ByVal Value As Object)
			' CType throws InvalidCastException for any other type, and a Nothing value is stored
			' as Nothing.
			Me.DisplayOptions = CType(Value, ParamRG23_C_PartI)
			Me.FillDataSet()
		End Set
	End Property
End Class
