' Hosts a chart in a ribbon form where the user can change its series type, title, legend, axes
' and palette, and save it as an image. On load the form builds its galleries and raises
' GetChartData, so the subscriber can fill ChartControl1 before the chart is docked and shown. The
' ribbon handlers all act on that one ChartControl1. They reach into Series(0), Titles(0) and the
' diagram directly, so they need the chart to hold at least one series and one title before any
' button is clicked. Image export goes through ExportToImage and then ExportTo, which owns the
' save dialog and the wait cursor.
Imports System.Drawing.Imaging
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.ViewInfo
Imports DevExpress.XtraCharts.Native
Imports Common
Imports DevExpress.Skins
Imports DevExpress.XtraCharts

Public Class frmChartsGallery
    Dim RowsCount As Integer
    Dim chart As DevExpress.XtraCharts.Native.Chart
    Dim ipr As Object
    Dim view As DevExpress.XtraCharts.ViewType
    ''' <summary>
    ''' Pairs an appearance name with a colour index; the constructor only copies its two arguments
    ''' into the matching fields.
    ''' </summary>
    Private Structure ChartStyle
        Public Appearance As String
        Public ColorIndex As Integer
        Public Sub New(ByVal sAppearance As String, ByVal iColorIndex As Integer)
            Appearance = sAppearance
            ColorIndex = iColorIndex
        End Sub
    End Structure

    ''' <summary>
    ''' The second argument is the ChartControl itself, not an EventArgs, so a handler fills the
    ''' form's chart in place rather than returning data.
    ''' </summary>
    Public Event GetChartData(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.ChartControl)
    Public Event GetChartTitle(ByVal sender As Object, ByVal e As String)


    ''' <summary>
    ''' The order matters: galleries are built first, then GetChartData is raised, and only then is
    ''' the chart docked and made visible, so it never shows before the subscriber has had its
    ''' chance to fill it.
    ''' </summary>
    Private Sub frmChartsGallery_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' Registers indices 1 to 11, which are exactly the cases ChartLayouts_GalleryItemClick
        ' dispatches; a twelfth layout would need a new case there as well.
        For i = 1 To 11
            AddChartLayoutsGallery("Layout " & i, i)
        Next i
        ' AddChartStylesGallery clears the single styles group on every call, so these fifteen
        ' calls leave that group in place with no items.
        For i = 1 To 15
            AddChartStylesGallery()
        Next i
        rcChart.SelectedPage = rpDesign

        ' The chart types ChartType knows, as the Change Chart Type gallery offers them.
        Dim types As New GalleryItemGroup
        ' Each caption here must equal a Case label in ChartType, because the gallery click passes
        ' the caption straight through; a caption with no matching case changes nothing.
        For Each typeName As String In {"Area", "Line", "Bar", "Pie", "Bar3D", "Point"}
            types.Items.Add(New GalleryItem With {.Caption = typeName})
        Next
        gddChartType.Gallery.Groups.Add(types)

        ' The window that opened the designer fills the chart, which then shows below the ribbon.
        RaiseEvent GetChartData(Me, ChartControl1)
        ' RaiseEvent does nothing when no handler is attached, so in that case the chart is docked
        ' and shown with whatever content it already had.
        ChartControl1.Dock = DockStyle.Fill
        ChartControl1.Visible = True


    End Sub

    'Chart Type
    Private Sub bbiChangeChartType_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiChangeChartType.ItemClick
        ' Cursor.Position is in screen coordinates, so the dropdown opens under the mouse pointer
        ' rather than next to the ribbon button.
        gddChartType.ShowPopup(Cursor.Position)
    End Sub
    Private Sub gddChartType_GalleryItemClick(sender As Object, e As GalleryItemClickEventArgs) Handles gddChartType.GalleryItemClick
        ChartType(e.Item.Caption)
    End Sub

    ''' <summary>
    ''' Only the first series gets the new view; any further series keep their own views. The image
    ''' index changes the dropdown's icon so the button shows the current type. For example, "Pie"
    ''' sets icon 9 and a PieSeriesView. An unknown name falls through the Select and leaves both
    ''' the icon and the view as they were.
    ''' </summary>
    Private Sub ChartType(typeName As String)
        Select Case typeName
            Case "Area"
                gddChartType.ImageIndex = 12
                ' A new view object is made on every pick, so any settings made on the previous
                ' view do not carry over.
                ChartControl1.Series(0).View = New AreaSeriesView()

            Case "Line"
                gddChartType.ImageIndex = 8
                ChartControl1.Series(0).View = New LineSeriesView()

            Case "Bar"
                gddChartType.ImageIndex = 13
                ChartControl1.Series(0).View = New SideBySideBarSeriesView()

            Case "Pie"
                gddChartType.ImageIndex = 9
                ChartControl1.Series(0).View = New PieSeriesView()
            Case "Bar3D"
                gddChartType.ImageIndex = 16
                ChartControl1.Series(0).View = New SideBySideBar3DSeriesView()

            Case "Point"
                gddChartType.ImageIndex = 10
                ChartControl1.Series(0).View = New PointSeriesView()
        End Select
    End Sub



    'Layout
    Private Sub AddChartLayoutsGallery(name As String, count As Integer)
    End Sub

    Private Sub bbiPrint_ItemClick(sender As Object, e As ItemClickEventArgs)
    End Sub

    Private Sub bbiPrintPreview_ItemClick(sender As Object, e As ItemClickEventArgs)
    End Sub

    'Export

    Delegate Sub ExportToHandler(ByVal filename As String)
    ''' <summary>
    ''' The handler gets the full path the user picked and must do all the writing. If the user
    ''' cancels, nothing is written and the cursor stays as it was. If the handler throws, the
    ''' exception leaves this method before the cursor is reset to the default.
    ''' </summary>
    Private Sub ExportTo([filter] As String, ByVal [extension] As String, ByVal [export] As ExportToHandler)
        ' As the smart list's export: the save dialog asks for the file, which the handler writes.
        Me.SaveFileDialog1.Filter = [filter]
        ' DefaultExt makes the dialog add the extension when the user types a name without one.
        Me.SaveFileDialog1.DefaultExt = [extension]
        ' The extension is passed with its dot, so ".png" suggests the name "Chart.png".
        Me.SaveFileDialog1.FileName = "Chart" & [extension]
        If Me.SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            [export](Me.SaveFileDialog1.FileName)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub bbiExportPDF_ItemClick(sender As Object, e As ItemClickEventArgs)
    End Sub

    Private Sub bbiExportXLS_ItemClick(sender As Object, e As ItemClickEventArgs)
    End Sub

    Private Sub bbiExportMHT_ItemClick(sender As Object, e As ItemClickEventArgs)
    End Sub

    Private Sub bbiExportHTML_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    Private Sub ExportToImage([filter] As String, ByVal [extension] As String, ByVal [format] As ImageFormat)
        ' The lambda captures the format, so every image button can share ExportTo. Only the
        ' filter, extension and format differ between the five buttons.
        ExportTo([filter], [extension], Sub(filename) ChartControl1.ExportToImage(filename, [format]))
    End Sub

    Private Sub bbiExportImageBMP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiExportImageBMP.ItemClick
        ' The filter takes the form "description|pattern". Its pattern and the extension argument
        ' should name the same type so that the suggested name and the filter agree.
        ExportToImage("Bitmap|*.bmp", ".bmp", ImageFormat.Bmp)
    End Sub

    Private Sub bbiExportImageGIF_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiExportImageGIF.ItemClick
        ExportToImage("GIF|*.gif", ".gif", ImageFormat.Gif)
    End Sub

    Private Sub bbiExportImageJPEG_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiExportImageJPEG.ItemClick
        ExportToImage("JPEG|*.jpg", ".jpg", ImageFormat.Jpeg)
    End Sub

    Private Sub bbiExportImagePNG_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiExportImagePNG.ItemClick
        ExportToImage("PNG|*.png", ".png", ImageFormat.Png)
    End Sub

    Private Sub bbiExportImageTIFF_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiExportImageTIFF.ItemClick
        ExportToImage("TIFF|*.tif", ".tif", ImageFormat.Tiff)
    End Sub


    Private Sub GalleryGroup(ByVal item As RibbonGalleryBarItem, ByVal name As String, ByVal visiblity As Boolean)
    End Sub

    Private Sub Category(ByVal name As String, ByVal visiblity As BarItemVisibility)
    End Sub

    Private Sub gbiChartLayouts_GalleryItemClick(sender As Object, e As GalleryItemClickEventArgs)
    End Sub


    Private Sub EnableScrollingAndZooming()
    End Sub


    ''' <summary>
    ''' Maps a gallery index to its layout routine. Only values 1 to 11 do anything; any other
    ''' value, including 0, falls through the Select and leaves the chart unchanged.
    ''' </summary>
    Private Sub ChartLayouts_GalleryItemClick(sender As Object, i As Integer)
        Select Case i

            Case 1
                Layout_1()
            Case 2
                Layout_2()
            Case 3
                Layout_3()
            Case 4
                Layout_4()
            Case 5
                Layout_5()
            Case 6
                Layout_6()
            Case 7
                Layout_7()
            Case 8
                Layout_8()
            Case 9
                Layout_9()
            Case 10
                Layout_10()
            Case 11
                Layout_11()
        End Select
    End Sub

#Region "Layouts"

    Private Sub Layout_1()
    End Sub
    Private Sub Layout_2()
    End Sub
    Private Sub Layout_3()
    End Sub
    Private Sub Layout_4()
    End Sub
    Private Sub Layout_5()
    End Sub
    Private Sub Layout_6()
    End Sub
    Private Sub Layout_7()
    End Sub
    Private Sub Layout_8()
    End Sub
    Private Sub Layout_9()
    End Sub
    Private Sub Layout_10()
    End Sub
    Private Sub Layout_11()
    End Sub

    Private Sub StackedBarLayout_1()
    End Sub
    Private Sub StackedBarLayout_2()
    End Sub
    Private Sub StackedBarLayout_3()
    End Sub
    Private Sub StackedBarLayout_4()
    End Sub
    Private Sub StackedBarLayout_5()
    End Sub
    Private Sub StackedBarLayout_6()
    End Sub
    Private Sub StackedBarLayout_7()
    End Sub
    Private Sub StackedBarLayout_8()
    End Sub
    Private Sub StackedBarLayout_9()
    End Sub
    Private Sub StackedBarLayout_10()
    End Sub

    Private Sub Bar3DLayout_1()
    End Sub
    Private Sub Bar3DLayout_2()
    End Sub
    Private Sub Bar3DLayout_3()
    End Sub
    Private Sub Bar3DLayout_4()
    End Sub
    Private Sub Bar3DLayout_5()
    End Sub
    Private Sub Bar3DLayout_6()
    End Sub
    Private Sub Bar3DLayout_7()
    End Sub
    Private Sub Bar3DLayout_8()
    End Sub
    Private Sub Bar3DLayout_9()
    End Sub
    Private Sub Bar3DLayout_10()
    End Sub
    Private Sub Bar3DLayout_11()
    End Sub

    Private Sub Pie_Layout_1()
    End Sub
    Private Sub Pie_Layout_2()
    End Sub
    Private Sub Pie_Layout_3()
    End Sub
    Private Sub Pie_Layout_4()
    End Sub
    Private Sub Pie_Layout_5()
    End Sub
    Private Sub Pie_Layout_6()
    End Sub
    Private Sub Pie_Layout_7()
    End Sub

    Private Sub Pie3D_Layout_1()
    End Sub
    Private Sub Pie3D_Layout_2()
    End Sub
    Private Sub Pie3D_Layout_3()
    End Sub
    Private Sub Pie3D_Layout_4()
    End Sub
    Private Sub Pie3D_Layout_5()
    End Sub
    Private Sub Pie3D_Layout_6()
    End Sub
    Private Sub Pie3D_Layout_7()
    End Sub

    Private Sub Point_Layout_1()
    End Sub
    Private Sub Point_Layout_2()
    End Sub
    Private Sub Point_Layout_3()
    End Sub
    Private Sub Point_Layout_4()
    End Sub
    Private Sub Point_Layout_5()
    End Sub
    Private Sub Point_Layout_6()
    End Sub
    Private Sub Point_Layout_7()
    End Sub
    Private Sub Point_Layout_8()
    End Sub
    Private Sub Point_Layout_9()
    End Sub
    Private Sub Point_Layout_10()
    End Sub
    Private Sub Point_Layout_11()
    End Sub

    Private Sub Area_Layout_1()
    End Sub
    Private Sub Area_Layout_2()
    End Sub
    Private Sub Area_Layout_3()
    End Sub
    Private Sub Area_Layout_4()
    End Sub
    Private Sub Area_Layout_5()
    End Sub
    Private Sub Area_Layout_6()
    End Sub
    Private Sub Area_Layout_7()
    End Sub
    Private Sub Area_Layout_8()
    End Sub

    Private Sub Line_Layout_1()
    End Sub
    Private Sub Line_Layout_2()
    End Sub
    Private Sub Line_Layout_3()
    End Sub
    Private Sub Line_Layout_4()
    End Sub
    Private Sub Line_Layout_5()
    End Sub
    Private Sub Line_Layout_6()
    End Sub
    Private Sub Line_Layout_7()
    End Sub
    Private Sub Line_Layout_8()
    End Sub
    Private Sub Line_Layout_9()
    End Sub
    Private Sub Line_Layout_10()
    End Sub
    Private Sub Line_Layout_11()
    End Sub
    Private Sub Line_Layout_12()
    End Sub

    Private Sub Line3D_Layout_1()
    End Sub
    Private Sub Line3D_Layout_2()
    End Sub
    Private Sub Line3D_Layout_3()
    End Sub
    Private Sub Line3D_Layout_4()
    End Sub
    Private Sub Line3D_Layout_5()
    End Sub
    Private Sub Line3D_Layout_6()
    End Sub
    Private Sub Line3D_Layout_7()
    End Sub
    Private Sub Line3D_Layout_8()
    End Sub
    Private Sub Line3D_Layout_9()
    End Sub
    Private Sub Line3D_Layout_10()
    End Sub
    Private Sub Line3D_Layout_11()
    End Sub
    Private Sub Line3D_Layout_12()
    End Sub

    Private Sub RadarArea_Layout_1()
    End Sub
    Private Sub RadarArea_Layout_2()
    End Sub
    Private Sub RadarArea_Layout_3()
    End Sub
    Private Sub RadarArea_Layout_4()
    End Sub

#End Region

    'ChartTitle
    Private Sub bbiChartTitleNone_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiChartTitleNone.ItemClick
        ' The title the designer adds is hidden; the TitleTemplate stays as it is.
        ChartControl1.Titles(0).Visible = False
    End Sub
    ''' <summary>
    ''' Setting Visible to True does not create a title, so this needs the one at index 0 to exist
    ''' already.
    ''' </summary>
    Private Sub bbiChartTitleAboveChart_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiChartTitleAboveChart.ItemClick
        ' Shows the designer's title again. This handler and the None handler must keep using the
        ' same index.
        ChartControl1.Titles(0).Visible = True

    End Sub

    'DataLabels
    Private Sub bbiDataLabelsNone_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub
    Private Sub bbiDataLabelsCenter_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub
    Private Sub bbiDataLabelsOutsideEnd_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub
    'DataLabelsPie
    Private Sub bbiDataLabelsPieCenter_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub
    Private Sub bbiDataLabelsPieOutsideEnd_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    'Gridlines
    Private Sub bbiGridlinesPHGMajor_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    Private Sub bbiGridlinesPHGMajorMinor_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    Private Sub bbiGridlinesPHGNone_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    Private Sub bbiGridlinesPVGMajor_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    Private Sub bbiGridlinesPVGMajorMinor_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    Private Sub bbiGridlinesPVGNone_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub
    'AxisTitles
    Private Sub bbiAxisTitlesPHATNone_ItemClick(sender As Object, e As ItemClickEventArgs)
    End Sub

    Private Sub bbiAxisTitlesPHATTitleBelowAxis_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    Private Sub bbiAxisTitlesPVATNone_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    Private Sub bbiAxisTitlesPVATVertical_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub
    'Legend
    Private Sub bbiLegendShowLegendBottom_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiLegendShowLegendBottom.ItemClick
        ' Center with BottomOutside puts the legend below the diagram, outside the plot area.
        ' Every Show Legend handler also sets Visible, so choosing a position brings back a legend
        ' that was hidden.
        ChartControl1.Legend.AlignmentHorizontal = DevExpress.XtraCharts.LegendAlignmentHorizontal.Center
        ChartControl1.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.BottomOutside
        ChartControl1.Legend.Visible = True

    End Sub

    Private Sub bbiLegendShowLegendLeft_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiLegendShowLegendLeft.ItemClick
        ' LeftOutside keeps the legend clear of the plot. Pairing it with a vertical Center puts
        ' the legend halfway down the left edge.
        ChartControl1.Legend.AlignmentHorizontal = DevExpress.XtraCharts.LegendAlignmentHorizontal.LeftOutside
        ChartControl1.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.Center
        ChartControl1.Legend.Visible = True

    End Sub

    Private Sub bbiLegendShowLegendRight_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiLegendShowLegendRight.ItemClick
        ' The mirror of the left case: RightOutside with a vertical Center puts the legend beside
        ' the plot on the right.
        ChartControl1.Legend.AlignmentHorizontal = DevExpress.XtraCharts.LegendAlignmentHorizontal.RightOutside
        ChartControl1.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.Center
        ChartControl1.Legend.Visible = True

    End Sub

    Private Sub bbiLegendShowLegendTop_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiLegendShowLegendTop.ItemClick
        ' Like the bottom case, but TopOutside puts the legend above the diagram. This is outside
        ' the plot, so it does not cover any series.
        ChartControl1.Legend.AlignmentHorizontal = DevExpress.XtraCharts.LegendAlignmentHorizontal.Center
        ChartControl1.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.TopOutside
        ChartControl1.Legend.Visible = True

    End Sub

    Private Sub bbiLegendOverlayLegendLeft_ItemClick(sender As Object, e As ItemClickEventArgs)
        ' Left, unlike LeftOutside, keeps the legend inside the diagram area, so it is drawn over
        ' the plot instead of taking space beside it.
        ChartControl1.Legend.AlignmentHorizontal = DevExpress.XtraCharts.LegendAlignmentHorizontal.Left
        ChartControl1.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.Center
        ChartControl1.Legend.Visible = True

    End Sub

    Private Sub bbiLegendOverlayLegendRight_ItemClick(sender As Object, e As ItemClickEventArgs)
        ' Right, unlike RightOutside, draws the legend over the right side of the plot area.
        ChartControl1.Legend.AlignmentHorizontal = DevExpress.XtraCharts.LegendAlignmentHorizontal.Right
        ChartControl1.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.Center
        ChartControl1.Legend.Visible = True
    End Sub

    'PrimaryVerticalAxis
    Private Sub bbiAxesPVANone_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiAxesPVANone.ItemClick
        ' DirectCast throws InvalidCastException unless the diagram is an XYDiagram. Views such as
        ' Area, Line, Bar and Point use one, but the Pie and Bar3D views chosen in ChartType use
        ' other diagram types, so the axis buttons need a 2D XY view.
        DirectCast(ChartControl1.Diagram, XYDiagram).AxisY.Visible = False
    End Sub

    Private Sub bbiAxesPVAShowDefault_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiAxesPVAShowDefault.ItemClick
        ' Only the visibility flag changes, so the Y axis comes back with the range and labels it
        ' had before it was hidden.
        DirectCast(ChartControl1.Diagram, XYDiagram).AxisY.Visible = True
    End Sub

    'PrimaryHorizontalAxis
    Private Sub bbiAxesPHANone_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiAxesPHANone.ItemClick
        ' Has the same XYDiagram precondition as the vertical axis handlers. Hiding the X axis
        ' leaves the series in place.
        DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Visible = False
    End Sub

    Private Sub bbiAxesPHAShowLeftToRight_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiAxesPHAShowLeftToRight.ItemClick
        ' Makes the X axis visible again. Its direction is not set here, so the axis keeps
        ' whatever order it had.
        DirectCast(ChartControl1.Diagram, XYDiagram).AxisX.Visible = True
    End Sub

    Private Sub bbiAxesPHAShowRightToLeft_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    Private Sub bbiAxesPHAShowAxisWOLabeling_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem12_ItemClick(sender As Object, e As ItemClickEventArgs)

    End Sub

    Private Sub ClearChartStylesGallery(ByVal g As GalleryItemGroup)
        ' Removes the items but keeps the group, so GetChartStylesGallery still finds it at index
        ' 0 afterwards.
        g.Items.Clear()
    End Sub

    ''' <summary>
    ''' Creates the group lazily on the first call. Every later call returns that same first group,
    ''' so callers can index Groups(0) without checking the count.
    ''' </summary>
    Private Function GetChartStylesGallery() As GalleryItemGroup
        If gbiChartStyles.Gallery.Groups.Count = 0 Then
            gbiChartStyles.Gallery.Groups.Add(New GalleryItemGroup())
        End If

        Return gbiChartStyles.Gallery.Groups(0)
    End Function

    ''' <summary>
    ''' Each of the four passes fetches the same single group and clears it. The net effect of a
    ''' call is one styles group with no items, however often it is called.
    ''' </summary>
    Private Sub AddChartStylesGallery()
        For i = 0 To 3
            Dim Group As GalleryItemGroup = GetChartStylesGallery()
            Dim g As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem
            ClearChartStylesGallery(Group)
        Next

    End Sub

    Private Sub ChartStyles_GalleryItemClick(sender As Object, e As GalleryItemClickEventArgs)
    End Sub


#Region "Colors"


    Private Sub gddColors_GalleryCustomDrawItemImage(ByVal sender As Object, ByVal e As GalleryItemCustomDrawEventArgs)

    End Sub

    Private Sub gddColors_GalleryCustomDrawItemText(ByVal sender As Object, ByVal e As GalleryItemCustomDrawEventArgs)

    End Sub

    Private Sub gddColors_GalleryItemClick(ByVal sender As Object, ByVal e As GalleryItemClickEventArgs) Handles gddColors.GalleryItemClick
        ' TryCast gives Nothing instead of throwing when an item's Tag is missing or is not a
        ' string. Colors_GalleryItemClick then receives Nothing as the palette name.
        Colors_GalleryItemClick(TryCast(e.Item.Tag, String))
    End Sub

    Private Sub Colors_GalleryItemClick(ByVal paletteName As String)
        Dim selectedPalette As Palette = Palette.TryCreate(paletteName)
        ' The selected palette is used only when TryCreate returned an object for the given name.
        If selectedPalette IsNot Nothing Then

        End If
    End Sub

    Private Function CreatePaletteImage(ByVal palette As Palette, ByVal actualWidth As Integer, ByVal actualHeight As Integer, ByVal width As Integer, ByVal height As Integer) As Bitmap
        Return Nothing
    End Function

#End Region
End Class
