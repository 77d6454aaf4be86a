' Opens the chart gallery from the View menu, then checks that the Layout page holds the Labels
' group and the Design page holds the Export group. It then drives the title, legend and PNG
' export through their sub menus. Entry walks a ribbon group's menus by caption. The export's
' modal save dialog is answered while the click runs. The written file is checked only after the
' main window has closed.
Imports System.IO
Imports BELMEVEL.UI
Imports BELMEVEL.SmartCharts
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts

''' <summary>
''' The chart designer's Layout page offers the chart title and legend in its Labels group, and
''' its Design page's Export group saves the chart as an image; the chart has one title.
''' </summary>
<Collection("Company")>
Public Class ChartDesignerRibbonTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>The entry of the group's sub menu, by the captions from the group's item down.</summary>
    Private Shared Function Entry(ByVal group As Object, ByVal ParamArray path() As String) As BarItem
        ' Each caption must match exactly one link (Single). Every item but the last must be a
        ' BarSubItem, whose persisted links give the next level.
        Dim item As BarItem = DirectCast(group, DevExpress.XtraBars.Ribbon.RibbonPageGroup).ItemLinks.Single(Function(i) i.Caption = path(0))
        For Each caption In path.Skip(1)
            item = DirectCast(item, BarSubItem).LinksPersistInfo.Select(Function(l) l.Item).Single(Function(i) i.Caption = caption)
        Next
        Return item
    End Function

    <Fact>
    Public Sub TheTitleAndLegendAreSetFromTheLayoutPageAndTheChartIsExported()
        ' A new GUID keeps the temp file name unique on every run.
        Dim saved = Path.Combine(Path.GetTempPath(), "chart-" & Guid.NewGuid().ToString("N") & ".png")
        WithMain(Sub(main)
                     MenuEntry(main, "&View", "Smart C&harts").PerformClick()
                     Dim gallery = main.MdiChildren.OfType(Of frmChartsGallery)().Single()
                     Dim chart = DirectCast(Field(gallery, "ChartControl1"), ChartControl)
                     Assert.Single(chart.Titles.Cast(Of ChartTitle)())
                     Assert.True(DirectCast(Field(gallery, "rpLayout"), DevExpress.XtraBars.Ribbon.RibbonPage).Groups.Contains(DirectCast(Field(gallery, "rpgLabels"), Control)))
                     Assert.True(DirectCast(Field(gallery, "rpDesign"), DevExpress.XtraBars.Ribbon.RibbonPage).Groups.Contains(DirectCast(Field(gallery, "rpgExport"), Control)))

                     Entry(Field(gallery, "rpgLabels"), "Chart Title", "&None").PerformClick()
                     Assert.False(chart.Titles(0).Visible)
                     Entry(Field(gallery, "rpgLabels"), "Legend", "Show Legend at &Bottom").PerformClick()
                     Assert.Equal(LegendAlignmentVertical.BottomOutside, chart.Legend.AlignmentVertical)

                     Answering(Sub(box)
                                   ' The file name box is taken to be the combo whose text starts
                                   ' with "Chart", and it is replaced by the full temp path.
                                   box.Controls.OfType(Of ComboBox)().Single(Function(c) c.Text.StartsWith("Chart")).Text = saved
                                   box.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Save").PerformClick()
                               End Sub, Sub() Entry(Field(gallery, "rpgExport"), "Export", "Export to Image", "PNG").PerformClick())
                     gallery.Close()
                 End Sub)
        Using png = Drawing.Image.FromFile(saved)
            ' Comparing the raw format's GUID shows the file really holds a PNG image, not just a
            ' .png name.
            Assert.Equal(Drawing.Imaging.ImageFormat.Png.Guid, png.RawFormat.Guid)
        End Using
        File.Delete(saved)
    End Sub
End Class
