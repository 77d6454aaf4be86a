''' <summary>
''' The templates of the voucher being printed, one per part (aTi(index)): the voucher itself
''' (its "voucher" setting), the page, the pre-printed stationery, the details options, the
''' header, the custom body and the footer.
''' </summary>
Public Module VoucherTemplates
    Public Const VTI As Integer = 0
    Public Const PAGETI As Integer = 1
    Public Const PRETI As Integer = 2
    Public Const DTI As Integer = 3
    Public Const HTI As Integer = 4
    Public Const CTI As Integer = 5
    Public Const FTI As Integer = 6

    Public ReadOnly aTi As TemplateInfo() = {New TemplateInfo, New TemplateInfo, New TemplateInfo, New TemplateInfo, New TemplateInfo, New TemplateInfo, New TemplateInfo}
End Module
