Imports Microsoft.VisualBasic
Imports System
<Serializable()> Public Class MovementValue
	Public Quantity As Decimal
	Public AddlAmount As Decimal
	Public Value As Decimal
	Public ID As Integer

	''' <summary>
	''' This is read-only with no backing field, so the rate is worked out on each read and
	''' cannot be set directly.
	''' </summary>
	Public ReadOnly Property BasicRate() As Decimal
		Get

		End Get
	End Property

	''' <summary>
	''' This is also read-only and never stored.
	''' </summary>
	Public ReadOnly Property EffectiveRate() As Decimal
		Get

		End Get
	End Property

End Class

<Serializable()> Public Class ItemMovementAnalysisData
	Implements IReportData

	Private data As Collection.ItemMovementAnalysis.Data
	Public DisplayOptions As ParamItemMovementAnalysis

	Private Function Multicurrency(ByVal Multipler As Decimal)

	End Function

	Public Function GetData() Implements IReportData.GetData

	End Function

	Public Property Options() As Object Implements IReportData.Options
		Get

		End Get
		Set(ByVal Value As Object)

		End Set
	End Property

	Private Sub GetItemNameAndUnits()

	End Sub

	Private Sub GetTransfers()

	End Sub

	Private Function GetRow(ByVal dr As System.Data.DataRow, ByVal Name As String) As Collection.ItemMovementAnalysis.Row

	End Function

	Private Sub GetBuyersAndSuppliersNew()

	End Sub

End Class
