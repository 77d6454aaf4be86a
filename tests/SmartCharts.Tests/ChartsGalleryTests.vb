' Calls the chart-type gallery's click handler by reflection with a new item captioned Pie, then
' checks that the chart's first series has a pie view.
Imports System.Reflection
Imports BELMEVEL.SmartCharts
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraCharts
Imports Xunit

Public Class ChartsGalleryTests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    <Fact>
    Public Sub ChoosingPieInTheChartTypeGalleryShowsTheSeriesAsAPie()
        Using form As New frmChartsGallery
            Dim chart = CType(GetType(frmChartsGallery).GetProperty("ChartControl1", Flags).GetValue(form), ChartControl)
            Dim gallery = CType(GetType(frmChartsGallery).GetProperty("gddChartType", Flags).GetValue(form), GalleryDropDown)

            ' GetMethod uses Flags because the handler need not be public; only the item's Caption
            ' is set.
            GetType(frmChartsGallery).GetMethod("gddChartType_GalleryItemClick", Flags).Invoke(form, New Object() {gallery, New GalleryItemClickEventArgs(New GalleryItem With {.Caption = "Pie"})})

            Assert.IsType(Of PieSeriesView)(chart.Series(0).View)
        End Using
    End Sub

End Class
