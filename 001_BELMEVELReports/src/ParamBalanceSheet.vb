''' <summary>
''' The options of the balance sheet report (IParamBalanceSheet), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamBalanceSheet
    Inherits ReportOptionsBase
    Implements IParamBalanceSheet

    ''' <summary>
    ''' Auto-implemented like every member below: each only stores what the options dialog sets, and
    ''' a new instance reads False, 0 or Nothing until filled.
    ''' </summary>
    Public Property ShowPercent As Boolean Implements IParamBalanceSheet.ShowPercent
    Public Property ShowVertical As Boolean Implements IParamBalanceSheet.ShowVertical
    Public Property ShowDetailed As Boolean Implements IParamBalanceSheet.ShowDetailed
    Public Property PLAsLiability As Boolean Implements IParamBalanceSheet.PLAsLiability
    Public Property AutoColGroup As Integer Implements IParamBalanceSheet.AutoColGroup
    Public Property ValuationType As Integer Implements IParamBalanceSheet.ValuationType
    Public Property LiabilitiesAssets As Boolean Implements IParamBalanceSheet.LiabilitiesAssets
    Public Property AutoRepeat As AutoRepeatStyle Implements IParamBalanceSheet.AutoRepeat
    Public Property ColumnID As String Implements IParamBalanceSheet.ColumnID
    Public Property TotalColumnID As Boolean Implements IParamBalanceSheet.TotalColumnID
    Public Property ShowTotalColumn As Boolean Implements IParamBalanceSheet.ShowTotalColumn
    ''' <summary>
    ''' This member and the three below are not part of IParamBalanceSheet, so only code holding the
    ''' class can reach them; Detailed is stored apart from ShowDetailed, so setting one leaves the
    ''' other unchanged.
    ''' </summary>
    Public Property Alignment As Object
    Public Property Detailed As Boolean
    Public Property ShowAsLiability As Boolean
    Public Property iValType As Integer
End Class
