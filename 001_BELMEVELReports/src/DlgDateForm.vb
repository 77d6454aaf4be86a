' Report customization dialogs that hold a report's options object, a module that builds period
' column titles and a summed SQL fragment for pivot-style data, and a stock ageing report data
' source. Each dialog receives its options in the constructor and stores them again through
' UpdateControls. Two of the three dialogs hand the options back from GetObjectToSerialize;
' DlgOnlyDate returns Nothing there. The ageing source needs Options set to a
' ParamNewStockAgeingAnalysis before GetData. GetData then fetches FIFO ageing data up to the
' options' as-on date through the stock ageing manager and returns it.
Imports System.Text
Imports BELMEVEL.Common.SharedFunctions
Imports BELMEVEL.DAL

<Serializable()> Partial Public Class DlgCRDate(Of T)
    Implements BELMEVEL.IReportCustomizeDialog

    ''' <summary>
    ''' Typed options for the report. The constructor assigns it, UpdateControls replaces it, and
    ''' GetObjectToSerialize returns this same reference.
    ''' </summary>
    Public DisplayOptions As T
    ''' <summary>
    ''' Window identifier passed to the constructor and returned unchanged by GetReportWindowID.
    ''' </summary>
    Private sWindowID As String

    Public Sub New(ByVal prop As T, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.DISPLAY, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        DisplayOptions = prop
        Me.sWindowID = strWindowID

        ' Runs after InitializeComponent, so the form's controls already exist when UpdateControls
        ' is called.
        Me.UpdateControls(prop)


    End Sub

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Public Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls

        ' CType to the generic T throws InvalidCastException when prop is of another type; Nothing
        ' gives T's default value.
        Me.DisplayOptions = CType(prop, T)

    End Sub

    Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
    End Sub


End Class

Partial Public Class DlgOnlyDate
    Implements BELMEVEL.IReportCustomizeDialog
    ''' <summary>
    ''' Set only by the constructor. UpdateControls ignores its argument and GetObjectToSerialize
    ''' returns Nothing, so these options are not handed back for saving.
    ''' </summary>
    Public DisplayOptions As ReportOptionsBase

    Public Sub New(ByVal prop As ReportOptionsBase, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.DISPLAY, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)


        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        DisplayOptions = prop

        Me.UpdateControls(prop)


    End Sub

    Public Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
        ' Returns Nothing rather than DisplayOptions. GetReportWindowID likewise returns Nothing,
        ' because the constructor takes no window ID.
        Return Nothing
    End Function

    Public Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
        Return Nothing
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls

    End Sub

    Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
        Return
    End Sub
End Class


Partial Public Class DlgRG23_A_PartII
    Implements BELMEVEL.IReportCustomizeDialog
    Public DisplayOptions As ParamRG23_A_PartII

    Public Sub New(ByVal prop As ParamRG23_A_PartII, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.DISPLAY, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        DisplayOptions = prop

        Me.UpdateControls(prop)

    End Sub

    Public Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
        ' This dialog keeps no window ID, so Nothing is returned.
        Return Nothing
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls

        ' Throws InvalidCastException when prop is not a ParamRG23_A_PartII.
        Me.DisplayOptions = CType(prop, ParamRG23_A_PartII)

    End Sub


    Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
    End Sub

End Class

'---
' provide SQL for data-aware windows like pivot table.
'--
Public Module DataForPivotTable
    ' this is used by sub-report to show full description of 
    ' the period data is being displayed for
    ''' <summary>
    ''' Adds to alTitles the column title of each period of PeriodType from StartDate to EndDate:
    ''' sPrefix and the period's number from 1 (priod1, priod2 ...), in brackets when bBracket.
    ''' </summary>
    Sub SQLTitles(ByVal alTitles As System.Collections.ArrayList, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PeriodType As ENUM_PERIOD, ByVal bBracket As Boolean, ByVal sPrefix As String)
        ' d steps forward one period at a time from StartDate, each step counted from the previous
        ' date. A month-end clamp by AddMonths therefore carries forward: 31 Jan, then 28 or 29
        ' Feb, then 28 Mar.
        Dim d As Date = StartDate
        Dim i As Integer = 0
        ' The end is inclusive: one title for each period start not after EndDate, and none when
        ' StartDate is after EndDate. Example: 1 Jan to 15 Mar Monthly gives starts 1 Jan, 1 Feb
        ' and 1 Mar, so three titles, [priod1] to [priod3] when bracketed.
        While d <= EndDate
            i += 1
            alTitles.Add(If(bBracket, "[" & sPrefix & i & "]", sPrefix & i))
            Select Case PeriodType
                Case ENUM_PERIOD.Daily : d = d.AddDays(1)
                Case ENUM_PERIOD.Weekly : d = d.AddDays(7)
                Case ENUM_PERIOD.Monthly : d = d.AddMonths(1)
                Case ENUM_PERIOD.Quarterly : d = d.AddMonths(3)
                Case ENUM_PERIOD.HalfYearly : d = d.AddMonths(6)
                ' Yearly, and any period type not listed above, steps one year.
                Case Else : d = d.AddYears(1)
            End Select
        End While
    End Sub

    ''' <summary>
    ''' Returns "AS sField," followed by the bracketed period columns joined with " + ". The leading
    ''' alias names whatever expression precedes it in the caller's SQL. Example: two Daily periods
    ''' give "AS tempAmount,[priod1] + [priod2] ".
    ''' </summary>
    Function PivotSQLTitles(ByVal StartDate As Date, ByVal EndDate As Date, ByVal PeriodType As ENUM_PERIOD, _
            Optional ByVal sField As String = "tempAmount") As String
        Dim alTitles As New System.Collections.ArrayList

        ' Square brackets delimit each title as an SQL column name.
        SQLTitles(alTitles, StartDate, EndDate, PeriodType, True, "priod")

        Dim sSQL As String = "AS " & sField & ","

        Dim sPriodSQLTitle As String
        For Each sPriodSQLTitle In alTitles
            sSQL &= sPriodSQLTitle & " + "
        Next

        ' The length check covers the whole string, including the "AS field," prefix. With the
        ' default field name this prefix alone is already longer than four characters.
        If sSQL.Length > 4 Then
            ' Cuts the last "+" and the space after it, leaving the space before it at the end of
            ' the fragment.
            sSQL = sSQL.Remove(sSQL.LastIndexOf("+"), 2)
        Else
            Throw New System.ArgumentException("Invalid period")
        End If

        Return sSQL

    End Function

End Module


''' <summary>
''' Stock ageing report data source. Options must hold a ParamNewStockAgeingAnalysis before GetData,
''' which reads its as-on date, item group, item and criteria.
''' </summary>
<Serializable()> Public Class AgeingAnalysis
    Implements IReportData


    Private DisplayOptions As ParamNewStockAgeingAnalysis
    ''' <summary>
    ''' Ageing result. Each GetData call replaces it, and the private helpers read and update its
    ''' rows.
    ''' </summary>
    Private data As BELMEVEL.Reports.Collection.AgeingAnalysis.Data
    Private GodownLookUp As GodownNameLookup
    Private unitLookup As ItemUnitsLookup
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Adds four zero-amount buckets at 0, one, two and three years of days. It then rescales the
    ''' items of each data row keyed by a bucket's period: each amount is divided by Multipler and
    ''' rounded to the currency's decimal places, or 0 places when multi-currency is off. Example:
    ''' 1234.56 with Multipler 1 stays 1234.56 at two places, but becomes 1235 with multi-currency
    ''' off.
    ''' </summary>
    Private Sub GetAgeingRows(ByVal rows As BELMEVEL.Reports.Collection.AgeingAnalysis.RowCollection, ByVal Multipler As Decimal)
        Dim row As New BELMEVEL.Reports.Collection.AgeingAnalysis.Row
        row.Period = 0
        row.PeriodAmount = 0
        rows.Add(row)

        row = New BELMEVEL.Reports.Collection.AgeingAnalysis.Row
        row.Period = Datas.TransactionList.DaysInYear
        row.PeriodAmount = 0
        rows.Add(row)

        row = New BELMEVEL.Reports.Collection.AgeingAnalysis.Row
        row.Period = (2 * Datas.TransactionList.DaysInYear)
        row.PeriodAmount = 0
        rows.Add(row)

        row = New BELMEVEL.Reports.Collection.AgeingAnalysis.Row
        row.Period = (3 * Datas.TransactionList.DaysInYear)
        row.PeriodAmount = 0
        rows.Add(row)
        Dim CurrencyPrefix As String = String.Empty
        Dim CurrencySuffix As String = String.Empty
        Dim DecimalPlaces As Integer = 0
        Dim dtNew As New DataTable
        ' The setting is converted to text and parsed, so any value other than True or False
        ' throws FormatException.
        If Boolean.Parse(CurrentApplication.PropertyList("ShowMultiCurrency").ToString) Then
            Dim dtCurrency As DataTable = SelectDataTable(0, "Symbol, Suffix_Prefix, No_Of_Decimal_Places , IsActive", "Currency", "IsActive = 'True'")
            Dim MultiCurrencyPrefixCheck
            Dim MultiCurrencyDecimalPlaces
            If dtCurrency.Rows.Count > 0 Then
                ' After the loop, the prefix/suffix choice and the decimal places come from the
                ' last active currency row, while the symbol below is taken from the first row.
                For Each row_CurrencyInfo As DataRow In dtCurrency.Rows
                    MultiCurrencyPrefixCheck = row_CurrencyInfo("Suffix_Prefix")
                    MultiCurrencyDecimalPlaces = row_CurrencyInfo("No_Of_Decimal_Places")
                Next
                If Not IsNothing(MultiCurrencyPrefixCheck) Then
                    If MultiCurrencyPrefixCheck = "Prefix" Then
                        CurrencyPrefix = dtCurrency.Rows.Item(0)("Symbol")
                    Else
                        ' A suffix symbol gets a leading space so it sits apart from the amount; a
                        ' prefix gets none.
                        CurrencySuffix = " " & dtCurrency.Rows.Item(0)("Symbol")
                    End If
                    If Not IsNothing(MultiCurrencyDecimalPlaces) Then
                        DecimalPlaces = MultiCurrencyDecimalPlaces
                    End If
                End If
            End If
        End If
        Dim ConvertedResult As Decimal
        For Each row In rows
            If data.ContainsKey(row.Period) Then
                Dim groupByRow As BELMEVEL.Reports.Collection.AgeingAnalysis.Row = data.Item(row.Period)
                For Each item As BELMEVEL.Reports.Collection.AgeingAnalysis.Item In groupByRow.Items()
                    ' Decimal division, so a Multipler of zero throws DivideByZeroException.
                    ' Math.Round with no mode rounds midpoints to even, so 2.5 becomes 2.
                    Dim ValueToConvert As Decimal = (item.PeriodAmount / Multipler)
                    ConvertedResult = Math.Round(ValueToConvert, DecimalPlaces)

                    If Boolean.Parse(CurrentApplication.PropertyList("ShowMultiCurrency").ToString) Then
                        item.CurrencyPrefix = CurrencyPrefix
                        item.CurrencySuffix = CurrencySuffix
                        ' In multi-currency mode the rounded number is also kept in ActualAmount,
                        ' while PeriodAmount receives its text form.
                        item.ActualAmount = ConvertedResult
                        item.PeriodAmount = CStr(ConvertedResult)
                    Else
                        item.PeriodAmount = CStr(ConvertedResult)
                    End If
                    Dim strIsRupees As String = CurrentApplication.PropertyList("ISRUPEE")
                    item.IsRupees = strIsRupees
                    item.ConraFor = data.ConraFor
                Next
                row = groupByRow
                ' The grouped row taken from data, not the zero bucket, receives ConraFor.
                row.ConraFor = data.ConraFor
            End If
        Next
    End Sub


    ''' <summary>
    ''' Stamps Multipler as CurrConversion on every row of the current data and returns that same
    ''' Data object. The local variable shadows the field but refers to the same instance.
    ''' </summary>
    Private Function Multicurrency(ByVal Multipler As Decimal)
        Dim data As BELMEVEL.Reports.Collection.AgeingAnalysis.Data = Me.data

        For Each kyval As KeyValuePair(Of String, BELMEVEL.Reports.Collection.AgeingAnalysis.Row) In data
            Dim row As BELMEVEL.Reports.Collection.AgeingAnalysis.Row = kyval.Value
            row.CurrConversion = Multipler
        Next
        Return data
    End Function
    Public Function GetData() As Object Implements IReportData.GetData
        GodownLookUp = New GodownNameLookup
        unitLookup = New ItemUnitsLookup
        ' This empty Data is overwritten by Ageing below, so GetData returns whatever the manager
        ' produces for the options' as-on date.
        data = New BELMEVEL.Reports.Collection.AgeingAnalysis.Data
        Dim RupeesPaise As String = CurrentApplication.PropertyList("ISRUPEE")
        ' Force valuation method to FIFO for future stock report
        'ageing analysis will remain FIFO irrespective of value calculation method selected for stock valuation

        Me.Ageing(StockValuation.eValuationMethod.FIFO, Me.DisplayOptions.AsonDate)

        Return data
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Me.DisplayOptions
        End Get
        Set(ByVal value As Object)
            ' Throws InvalidCastException when value is not a ParamNewStockAgeingAnalysis.
            Me.DisplayOptions = CType(value, ParamNewStockAgeingAnalysis)
        End Set
    End Property


    ''' <summary>
    ''' Returns the options' criteria text with " and " appended when it is non-empty and does not
    ''' already end with it, so the caller can join another condition. Example: "ItemId = 5" becomes
    ''' "ItemId = 5 and "; empty text stays empty.
    ''' </summary>
    Private Function GetFilterCriteria() As String
        Dim criteriaBuilder As New StringBuilder
        With Me.DisplayOptions
            With .Criteria
                criteriaBuilder.AppendFormat("{0}", .GetCriteria(.Items))
                If Not criteriaBuilder.ToString().EndsWith(" and ") Then
                    If criteriaBuilder.Length > 0 Then
                        criteriaBuilder.Append(" and ")
                    End If
                End If
            End With
        End With
        Return criteriaBuilder.ToString
    End Function

    Private Sub Ageing(ByVal method As StockValuation.eValuationMethod, ByVal endDate As Date)
        ' The item group and item IDs are converted with CInt. DirectCast throws
        ' InvalidCastException if the manager returns anything but an AgeingAnalysis Data.
        Me.data = DirectCast((New Datas.StockAgeingAnalysisManager).GetAgeingAnalysisData( _
                                CInt(Me.DisplayOptions.ItemGroup.ID), _
                                CInt(Me.DisplayOptions.Item.ID), _
                                Me.GetFilterCriteria(), _
                                endDate, _
                                method _
                              ), BELMEVEL.Reports.Collection.AgeingAnalysis.Data)
    End Sub

End Class
