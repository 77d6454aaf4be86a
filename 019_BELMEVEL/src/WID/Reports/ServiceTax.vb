' Holds service-tax keys: tax payable, challan, input credit and the ST-3 and ST-3A reports.
Namespace WID.Reports
Public Class ServiceTax
    'Service tax reports
    Public Const ServiceTaxPayble As String = "{9AC4358D-F16C-43e9-879F-D6E65B255AC1}"
    ''' <summary>
    ''' Distinct from ExciseManufacturing.TR6_Challan despite the like name.
    ''' </summary>
    Public Const TR6Challan As String = "{E67E3737-AA2F-4fb2-949B-3EC395986814}"
    'ST-3/ST-3A form
    Public Const InputCreditForm As String = "{3d9cceb2-43d9-48f5-bcc9-9ce765d2bd7c}"
    Public Const ST3Report As String = "{9c587281-39fe-4d86-ad67-a1dab2414b61}"
    Public Const ST3AReport As String = "{81eaf55f-6665-432c-a503-4c89119b98dc}"
End Class
End Namespace
