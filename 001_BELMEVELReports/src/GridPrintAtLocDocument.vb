Imports System.Drawing.Printing
Imports Syncfusion.Windows.Forms.Grid

Namespace Global.BELMEVEL.UI
    ''' <summary>
    ''' Prints a report grid with the page setup kept in PrintPageSettings (printer, orientation,
    ''' margins in hundredths of an inch) and raises Done once the pages have been produced.
    ''' </summary>
    Public Class GridPrintAtLocDocument
        Inherits GridPrintDocument

        Public Event Done(ByVal sender As Object)

        Public Sub New(ByVal grid As GridControlBase, ByVal settings As BELMEVEL.Reports.PrintPageSettings)
            MyBase.New(grid, True)
            If settings Is Nothing Then Return
            If Not String.IsNullOrEmpty(settings.PrinterName) Then PrinterSettings.PrinterName = settings.PrinterName
            DefaultPageSettings.Landscape = settings.Landscape
            DefaultPageSettings.Margins = New Margins(CInt(settings.LeftMargin), CInt(settings.RightMargin), CInt(settings.TopMargin), CInt(settings.BottomMargin))
        End Sub

        ''' <summary>
        ''' The first page drawn on a picture of the page (A4 at 100 dpi, half-inch margins), as a preview shows it where
        ''' no printer is installed (whose page settings are then out of reach); raises Done.
        ''' </summary>
        Public Function DrawFirstPage() As Image
            Dim page As New Bitmap(827, 1169)
            Using g As Graphics = Graphics.FromImage(page)
                g.Clear(Color.White)
                OnBeginPrint(New PrintEventArgs())
                OnPrintPage(New PrintPageEventArgs(g, New Rectangle(50, 50, 727, 1069), New Rectangle(0, 0, page.Width, page.Height), Nothing))
                OnEndPrint(New PrintEventArgs())
            End Using
            Return page
        End Function

        Protected Overrides Sub OnEndPrint(ByVal e As PrintEventArgs)
            MyBase.OnEndPrint(e)
            RaiseEvent Done(Me)
        End Sub
    End Class
End Namespace
