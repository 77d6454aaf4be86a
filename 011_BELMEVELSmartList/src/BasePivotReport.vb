Imports System.Globalization

''' <summary>
''' Base for every pivot report here; subclasses share the three CultureInfo fields for
''' currency, quantity and percent cell formats.
''' </summary>
Public Class BasePivotReport

    Protected ciCurrency As CultureInfo
    Protected ciQty As CultureInfo
    Protected ciPer As CultureInfo

    ''' <summary>
    ''' The date range of the report: _FromDate/_ToDate empty means no bound on that side,
    ''' otherwise StartDate/EndDate are the bounds.
    ''' </summary>
    Protected _FromDate As String = ""
    Protected _ToDate As String = ""
    Protected StartDate As Date
    Protected EndDate As Date

    ''' <summary>
    ''' The voucher type the sales reports read.
    ''' </summary>
    Protected mySalesVoucherType As String = "Sales"

    Public Sub New()

    End Sub

    Protected Sub CellFormatCurrency(ByVal field As DevExpress.XtraPivotGrid.PivotGridField)

    End Sub

    Protected Sub CellFormatQty(ByVal field As DevExpress.XtraPivotGrid.PivotGridField)

    End Sub

    Protected Sub CellFormatPercent(ByVal field As DevExpress.XtraPivotGrid.PivotGridField)

    End Sub

End Class
