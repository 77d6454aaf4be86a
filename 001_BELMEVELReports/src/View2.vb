' A second iView statistics view with the same public fields as View1: local options, display
' options and the owning frmStatistics form.
#Region " Imports "
Imports DRADEREL

#End Region

#Region " Class View2 "
<Serializable()> _
Public Class View2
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
	Private Sub FillAccounts(ByVal sal As StatisticsAccounts)
	End Sub
#End Region

End Class
#End Region
