Imports System.Globalization

''' <summary>
''' Base for every pivot report here; subclasses share the three CultureInfo fields for
''' currency, quantity and percent cell formats.
''' </summary>
Public Class BasePivotReport

    Protected ciCurrency As CultureInfo
    Protected ciQty As CultureInfo
    Protected ciPer As CultureInfo

    Public Sub New()

    End Sub

    Protected Sub CellFormatCurrency(ByVal field As DevExpress.XtraPivotGrid.PivotGridField)

    End Sub

    Protected Sub CellFormatQty(ByVal field As DevExpress.XtraPivotGrid.PivotGridField)

    End Sub

    Protected Sub CellFormatPercent(ByVal field As DevExpress.XtraPivotGrid.PivotGridField)

    End Sub

End Class
