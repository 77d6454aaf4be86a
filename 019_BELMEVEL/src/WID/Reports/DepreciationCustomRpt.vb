' Holds FBT keys and depreciation keys as two classes under BELMEVEL.WID.Reports.
Namespace WID.Reports
Public Class FBT
    'FBT computation
    Public Const Computation As String = "{9613xc01-2ea4-4e0f-96a2-8ed9d70119be}"
    Public Const LedgersOfFBTCategory As String = "{9613xc01-2ea4-4e0f-96a2-8ed9d70119ae}"
End Class

Public Class Depreciation

    ''' <summary>
    ''' CompanyAct and IncomeTaxAct are separate depreciation keys; Vouchers differs from
    ''' IncomeTaxAct only in the eighth character.
    ''' </summary>
    Public Const CompanyAct As String = "{9613ec01-2ea4-4e0f-96a2-8ed9d70119ce}"

    'Depreciation schedule for the Income Tax Act
    Public Const IncomeTaxAct As String = "{05bc522b-ae13-4dcb-9315-bf37291be5a0}"

    'Depreciation screen
    Public Const Vouchers As String = "{05bc522c-ae13-4dcb-9315-bf37291be5a0}"
End Class
End Namespace
