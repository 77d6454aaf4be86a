' Produces the depreciation report's table from a ParamDepreciation. GetData first builds an empty
' table that holds the report's column schema. It then fetches the depreciation rows from
' FactoryDepreciation using the option values and gives both to MakeDataTable.GetDataTable.
' DisplayOptions is the shared state; it must be set, directly or through Options, before GetData
' is called, because GetDepreciationRows reads it.
Imports Reports.Data

Imports BELMEVEL.Reports.Collection.Depreciation
<Serializable()> _
Public Class DepreciationData
    Implements IReportData

    Public DisplayOptions As ParamDepreciation

#Region "GetData"
    Function GetData() As Object Implements IReportData.GetData

        Dim dt As DataTable

        ' Optional Columns
        dt = GetDepreciationLedgerDataTable()

        Dim OutRows As RowCollection = Me.GetDepreciationRows
        Return MakeDataTable.GetDataTable(OutRows, dt)
    End Function

    Private Function GetDepreciationLedgerDataTable() As DataTable
        Dim dt As New DataTable

        ' Columns
        dt.Columns.Add(New DataColumn("LedgerID", GetType(Int32)))
        dt.Columns.Add(New DataColumn("LedgerName", GetType(String)))
        dt.Columns.Add(New DataColumn("Rate", GetType(Decimal)))

        dt.Columns.Add(New DataColumn("OpbalAmount", GetType(Decimal)))
        dt.Columns.Add(New DataColumn("Addition", GetType(Decimal)))
        dt.Columns.Add(New DataColumn("Subtractions", GetType(Decimal)))
        dt.Columns.Add(New DataColumn("ClbalAmount", GetType(Decimal)))

        dt.Columns.Add(New DataColumn("DpOpbalAmount", GetType(Decimal)))
        dt.Columns.Add(New DataColumn("DpAddition", GetType(Decimal)))
        dt.Columns.Add(New DataColumn("DpSubtractions", GetType(Decimal)))
        dt.Columns.Add(New DataColumn("DpClbalAmount", GetType(Decimal)))

        ' The net (written-down) values the form shows last.
        dt.Columns.Add(New DataColumn("NetOpbalAmount", GetType(Decimal)))


        dt.Columns.Add(New DataColumn("NetClbalAmount", GetType(Decimal)))

        dt.AcceptChanges()
        Return dt
    End Function

    Private Function GetDepreciationRows() As Collection.Depreciation.RowCollection

        ' Passes the ledger and date options straight through, along with WmsFyStartDate, an empty
        ' string and False.
        Return FactoryDepreciation.GetDepreciationRows(DisplayOptions.LedgerID, DisplayOptions.DateRange, DisplayOptions.BeginDate, DisplayOptions.EndDate, WmsFyStartDate, String.Empty, False)

    End Function

    Private Function GetDepreciationRowsForIncomeTax() As Collection.Depreciation.RowCollection

        Return Nothing

    End Function

#End Region

#Region "Get Set Options"
    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Me.DisplayOptions
        End Get
        Set(ByVal Value As Object)
            ' CType throws InvalidCastException for any object that is not a ParamDepreciation;
            ' Nothing passes through.
            Me.DisplayOptions = CType(Value, ParamDepreciation)
        End Set
    End Property

#End Region

End Class
