''' <summary>
''' The options of the new stock ageing analysis report (IParamNewStockAgeingAnalysis), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamNewStockAgeingAnalysis
    Inherits ReportOptionsBase
    Implements IParamNewStockAgeingAnalysis

    Public Property GroupID As Integer Implements IParamNewStockAgeingAnalysis.GroupID
    Public Property ShowExpired As Boolean Implements IParamNewStockAgeingAnalysis.ShowExpired
    Public Property StockGroupName As String Implements IParamNewStockAgeingAnalysis.StockGroupName
    Public Property AgeingStyle As String Implements IParamNewStockAgeingAnalysis.AgeingStyle
    ''' <summary>
    ''' Period holds a reference to a two-dimensional Integer array and is Nothing until assigned,
    ''' so a reader must check it before indexing.
    ''' </summary>
    Public Property Period As Integer(,) Implements IParamNewStockAgeingAnalysis.Period
    Public Property ShowAmount As Boolean Implements IParamNewStockAgeingAnalysis.ShowAmount
    ''' <summary>
    ''' The properties from here down are outside IParamNewStockAgeingAnalysis. Their Object ones
    ''' accept any value, which must be serializable for a Serializable instance to serialize.
    ''' bDisplayAmount and bDisplayExpiredItems are stored apart from ShowAmount and ShowExpired.
    ''' </summary>
    Public Property AsonDate As Object
    Public Property Criteria As Object
    Public Property Item As Object
    Public Property ItemGroup As Object
    Public Property SystemQueryAppName As Object
    Public Property SystemQueryGraphs As Object
    Public Property SystemQueryGraphsByValues As Object
    Public Property SystemQueryGroups As Object
    Public Property bDisplayAmount As Boolean
    Public Property bDisplayExpiredItems As Boolean
    Public Property sAgeingCatgories As Object
    Public Property sSelectedAgeingStyle As Object
End Class
