''' <summary>
''' Options for the depreciation report: the ledger, date range and begin date, plus the window ID.
''' GetData hands this instance to a new DepreciationData and returns its result as a DataTable.
''' </summary>
<Serializable()> _
Public Class ParamDepreciation
    Inherits ReportOptionsBase
    Implements IParamDepreciation

    Private mWindowID As String
    Public Property WindowID() As String Implements IParamDepreciation.WindowID
        Set(ByVal value As String)
            mWindowID = value
        End Set
        Get
            Return mWindowID
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        ' A new option set starts on the current financial year.
        DateRange = SLDateRange.sdrThisFinancialYear
    End Sub

    Public Overrides Sub Reset()
        MyBase.Reset()
    End Sub

    ''' <summary>The depreciation table (one row per ledger) for these options, built by DepreciationData.</summary>
    Public Function GetData() As DataTable
        Dim data As New DepreciationData
        data.DisplayOptions = Me
        Return CType(data.GetData(), DataTable)
    End Function

    Public Property BeginDate As Date
    Public Property DateRange As SLDateRange
    Public Property LedgerID As String
End Class
