''' <summary>
''' The options of the RG23A Part II excise register and the stock ageing reports that share its
''' dialog (DlgRG23_A_PartII): the date stock is aged as on, and the stock group and item
''' (masters with an ID) it is limited to.
''' </summary>
<Serializable()> _
Public Class ParamRG23_A_PartII
    Inherits ReportOptionsBase

    Public Property AsonDate As Date
    Public Property ItemGroup As Object
    Public Property Item As Object
End Class
