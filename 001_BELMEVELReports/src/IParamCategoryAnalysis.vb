' Options for a category analysis report: a parent group and stock item by ID, inward, outward,
' quantity, rate and value flags, and an eAnalysisBy choice.
Option Strict Off
Option Explicit On
#Region "    IParamCategoryAnalysis     "
Public Interface IParamCategoryAnalysis

    Inherits IDisplayOptions
    Property ParentGroupID() As Integer
    Property StockItemID() As Integer
    Property ShowInwards() As Boolean
    Property ShowOutwards() As Boolean
    Property ShowQty() As Boolean
    Property ShowRate() As Boolean
    Property ShowValue() As Boolean
    Property ShowDetailed() As Boolean
    Property ItemsUnderGroup() As Boolean
    Property AnalysisBy() As eAnalysisBy

End Interface

#End Region
