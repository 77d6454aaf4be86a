''' <summary>
''' The options of the category analysis report (IParamCategoryAnalysis), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamCategoryAnalysis
    Inherits ReportOptionsBase
    Implements IParamCategoryAnalysis

    Public Property ParentGroupID As Integer Implements IParamCategoryAnalysis.ParentGroupID
    Public Property StockItemID As Integer Implements IParamCategoryAnalysis.StockItemID
    Public Property ShowInwards As Boolean Implements IParamCategoryAnalysis.ShowInwards
    Public Property ShowOutwards As Boolean Implements IParamCategoryAnalysis.ShowOutwards
    Public Property ShowQty As Boolean Implements IParamCategoryAnalysis.ShowQty
    Public Property ShowRate As Boolean Implements IParamCategoryAnalysis.ShowRate
    Public Property ShowValue As Boolean Implements IParamCategoryAnalysis.ShowValue
    Public Property ShowDetailed As Boolean Implements IParamCategoryAnalysis.ShowDetailed
    Public Property ItemsUnderGroup As Boolean Implements IParamCategoryAnalysis.ItemsUnderGroup
    ''' <summary>
    ''' AnalysisBy starts at its enum's zero value until it is set.
    ''' </summary>
    Public Property AnalysisBy As eAnalysisBy Implements IParamCategoryAnalysis.AnalysisBy
    ''' <summary>
    ''' OptionID takes any value because it is typed Object. For a Serializable instance to
    ''' serialize, that value must itself be serializable. These last five properties are outside
    ''' IParamCategoryAnalysis. ShowQuantities, ShowRates and ShowValues are stored apart from
    ''' ShowQty, ShowRate and ShowValue.
    ''' </summary>
    Public Property OptionID As Object
    Public Property ReportName As String
    Public Property ShowQuantities As Boolean
    Public Property ShowRates As Boolean
    Public Property ShowValues As Boolean
End Class
