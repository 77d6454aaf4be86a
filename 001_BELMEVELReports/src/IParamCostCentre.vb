' Options for a cost centre report: the centre and group by ID, whether it is the first view,
' balance, transaction and percentage flags, and full-depth expansion.
Option Strict Off
Option Explicit On
#Region " IParamCostCentre "
Public Interface IParamCostCentre

    Inherits IDisplayOptions
    Property CentreID() As Integer
    Property GroupID() As Integer
    Property IsInitialView() As Boolean
    Property ShowPercent() As Boolean
    Property ShowOpeningBal() As Boolean
    Property ShowClosingBal() As Boolean
    Property ShowTrans() As Boolean
    Property ShowNettTrans() As Boolean
    Property ShowDetailed() As Boolean
    Property ExpandToAllLevel() As Boolean
    Property FromJobWorkAnalysis() As Boolean

End Interface

#End Region
