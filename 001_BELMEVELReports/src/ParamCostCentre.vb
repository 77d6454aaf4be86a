''' <summary>
''' The options of the cost centre report (IParamCostCentre), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamCostCentre
    Inherits ReportOptionsBase
    Implements IParamCostCentre

    ''' <summary>
    ''' The properties down to FromJobWorkAnalysis implement IParamCostCentre. CentreID and GroupID
    ''' start at 0 and the flags start at False.
    ''' </summary>
    Public Property CentreID As Integer Implements IParamCostCentre.CentreID
    Public Property GroupID As Integer Implements IParamCostCentre.GroupID
    Public Property IsInitialView As Boolean Implements IParamCostCentre.IsInitialView
    Public Property ShowPercent As Boolean Implements IParamCostCentre.ShowPercent
    Public Property ShowOpeningBal As Boolean Implements IParamCostCentre.ShowOpeningBal
    Public Property ShowClosingBal As Boolean Implements IParamCostCentre.ShowClosingBal
    Public Property ShowTrans As Boolean Implements IParamCostCentre.ShowTrans
    Public Property ShowNettTrans As Boolean Implements IParamCostCentre.ShowNettTrans
    Public Property ShowDetailed As Boolean Implements IParamCostCentre.ShowDetailed
    Public Property ExpandToAllLevel As Boolean Implements IParamCostCentre.ExpandToAllLevel
    Public Property FromJobWorkAnalysis As Boolean Implements IParamCostCentre.FromJobWorkAnalysis
    ''' <summary>
    ''' The properties from here down are outside the interface. The chk-prefixed ones are Strings,
    ''' separate from the Boolean Show, Detailed and Expand flags above, and this class converts
    ''' nothing between the two forms. Cost_ID is likewise a String kept apart from the Integer
    ''' CentreID.
    ''' </summary>
    Public Property CostCentre As String
    Public Property Cost_ID As String
    Public Property chkCloseBal As String
    Public Property chkDetailed As String
    Public Property chkExpandToAllLevel As String
    Public Property chkNettTrans As String
    Public Property chkOpenBal As String
    Public Property chkPercent As String
    Public Property chkTrans As String
End Class
