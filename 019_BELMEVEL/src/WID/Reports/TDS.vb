Namespace WID.Reports
''' <summary>
''' Form16A near the end and Form16AReconciliation at the top are separate keys. Each challan report
''' also has its own entry.
''' </summary>
Public Class TDS
    'Form 16A

    Public Const Form16AReconciliation As String = "{9437853B-82B0-465f-9332-377585BF0FE9}"
    Public Const ChallanReconciliation As String = "{ab726561-8fbf-4bcc-a3f9-3bbf19e520ca}"

    'Challan summary report
    Public Const ChallanSummary As String = "{6A6CB7B7-09B0-458e-886F-E65002F4319A}"

    'Report Form 27A
    Public Const Form27A As String = "{1e5b3271-0b46-4200-ae43-0a545989f1fc}"
    'Report E-TDS
    Public Const ETDS As String = "{03a00fac-1f14-47d3-8a76-9a5bce4ee65e}"
    Public Const TDSComputation As String = "{1A33CC9B-A76C-4c9b-8BDC-9AFEC7F1AD05}"
    Public Const TDSPayable As String = "{75612a10-63fa-4c97-9d4c-20885e99e598}"
    'TDS outstanding with ledger wise break-up
    Public Const TDSLedgerOutstanding As String = "{76b34233-532f-4cd1-9f5a-6b9c6a623fa5}"
    'Form 16A
    Public Const Form16A As String = "{bf2d43db-ce07-427e-ae28-6a90b36de4ea}"
End Class
End Namespace
