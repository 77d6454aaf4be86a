' A statistics view plugged in through the iView interface. It holds the local statistics options,
' the display options and the frmStatistics form that owns it, all as public fields for the owner
' to set.
#Region " Imports "
Imports DRADEREL

#End Region

#Region " Class View1 "

<Serializable()> _
Public Class View1
	Implements iView

	Public Local As ParamLocalStatistics
	Public DisplayOptions As ParamStatistics
	Public myOwner As frmStatistics

#Region " Rendering Routines "


	Private Sub iView_Customize() Implements iView.Customize

	End Sub

	Private Sub ShowGrid()
	End Sub

	Private Sub MakeColumns()
	End Sub

	Private Sub PutBorders()
	End Sub

	Private Sub FillVoucherTypes(ByVal svl As StatisticsVoucherTypes)

	End Sub

	Private Sub FillAccounts(ByVal sal As StatisticsAccounts)
	End Sub

	Private Sub PutGrandTotal(ByVal iTotalVchCount As Integer, ByVal iCancelledCount As Integer)

	End Sub

#End Region

End Class
#End Region
