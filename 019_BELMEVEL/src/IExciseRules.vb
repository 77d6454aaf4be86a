''' <summary>
''' Declares settable excise fields with the ExMfg_ prefix, nested in regions named after rules
''' 4(1)(A) to 8 and a Challan group. The numbered fields under the rule regions are Integers, but
''' ExMfg_ChallanNo is a String, and arrears use the eExciseArrears enum.
''' </summary>
Public Interface IExciseRules

#Region "Members"

#Region "Manufacturing"

#Region "Capital Goods (Tax and Credit) Rules"

#Region "Rule 4(1)(A)"

    Property ExMfg_DutyTakeDate() As Date

#End Region

#Region "Rule 4(1)(B)"

    Property ExMfg_CapitalGoodsPurchased() As Boolean

#End Region

#Region "Rule 4(1)(C)"

    Property ExMfg_RG23AIINo() As Integer
    Property ExMfg_RG23CIINo() As Integer
    ''' <summary>
    ''' These three dates are set independently of each other, and no order among them is declared
    ''' here.
    ''' </summary>
    Property ExMfg_RG23CInspectionDate() As Date
    Property ExMfg_RG23CInstallationDate() As Date
    Property ExMfg_RG23CUseDate() As Date

#End Region

#Region "Rule 6 Requires on Value selection as of now Available at Voucher Details"

    Property ExMfg_RawMaterialImported() As Boolean
    Property ExMfg_TR6ChallanNo() As Integer

#End Region

#Region "Rule 8"

    Property ExMfg_PLASrNo() As Integer
    Property ExMfg_Arrears() As eExciseArrears

#End Region

#End Region

#Region "Challan"

    Property ExMfg_ChallanNo() As String
    Property ExMfg_ChallanDate() As Date

#End Region

#End Region

#End Region

End Interface
