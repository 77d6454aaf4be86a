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

        Protected Overrides Sub OnEndPrint(ByVal e As PrintEventArgs)
            MyBase.OnEndPrint(e)
            RaiseEvent Done(Me)
        End Sub
    End Class
End Namespace
