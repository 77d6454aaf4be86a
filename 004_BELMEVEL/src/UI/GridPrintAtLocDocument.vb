' Print document for a Syncfusion grid. The base GridPrintDocument lays out each page, and this
' class then draws extra text in the page margins, each piece switched on by a public flag.
' OnPrintPage counts the page and calls the base. It then draws an optional address block with a
' rule above the top margin, the MDI parent form's title, a printed-on timestamp below the bottom
' margin, and a right-aligned "Page n of m". OnBeginPrint raises PreviewGenerated for preview
' jobs.
Option Explicit On

Imports System.Drawing.Printing
Imports Syncfusion.Windows.Forms.Grid

Namespace UI

Public Class GridPrintAtLocDocument
    Inherits GridPrintDocument

    Private _grid As GridControlBase
    Private headerHeight As Integer
    Private footerHeight As Integer
    Private pageNo As Integer
    Private lastCol As Integer

    Private b As Boolean
    Private address As String

    Public bAddress As Boolean
    Public bCompanyName As Boolean
    Public bSubTitle As Boolean
    Public bPrintedOn As Boolean
    Public bPageNo As Boolean

    Public ReportTitle As String
    Public ReportDateRange As String

    Public Event PreviewGenerated(ByVal sender As Object)

    Public ReadOnly Property TotalPageCount() As Integer
        Get
            ' The rows after the header rows are divided by MaximumPages minus the footer and
            ' header rows, then rounded up. 105 rows, 1 header row, no footer rows and a
            ' MaximumPages of 27 give 104 / 26 = 4.
            Return Math.Ceiling((MyBase.GridControlBase.RowCount - MyBase.PrintOptions.HeaderRows) / (Me.MaximumPages() - MyBase.PrintOptions.FooterRows - MyBase.PrintOptions.HeaderRows))
        End Get
    End Property


    Public Sub New(ByVal grid As GridControlBase, ByVal printPreview As Boolean)
        MyBase.New(grid, printPreview)
        ' Kept so the company-name header can reach the hosting form.
        Me._grid = grid

    End Sub

    Private Function CalculateHeaderHeight() As Integer
        Return Nothing
    End Function

    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)

        ' ** Prepare the document with the current information that will be printed on the page. **
        Me.CurrentPage += 1

        ' Write the grid, the headers and footers of the current page.
        MyBase.OnPrintPage(e)

        ' The footer lines are measured and drawn in the grid's own font.
        Dim newFont As System.Drawing.Font = Me.GridControlBase.Font

        ' The variables that will be used.
        Dim format As StringFormat

        '' Address header
        If bAddress Then

            Dim rect0 = New System.Drawing.RectangleF(e.MarginBounds.Left, e.MarginBounds.Top - 80, e.MarginBounds.Width, e.MarginBounds.Height)
            Dim newFont1 As System.Drawing.Font = New Font("Arial", 8, FontStyle.Regular)
            ' format is still Nothing here, so the address uses default string formatting. The
            ' block starts 80 pixels above the top margin, and the rule drawn next sits 5 pixels
            ' above that margin.
            e.Graphics.DrawString(address, newFont1, SystemBrushes.WindowText, rect0, format)

            ' Draw the corresponding line.
            e.Graphics.DrawLine(System.Drawing.Pens.Black, e.MarginBounds.Left, e.MarginBounds.Top - 5, e.MarginBounds.Right, e.MarginBounds.Top - 5)
        End If

        ' Instantiate a new instance to set the alignment that will be used for the text.
        format = New StringFormat()

        '' Header for all the Pages
        If bCompanyName Then
            format.LineAlignment = StringAlignment.Center

            Dim pts As Point
            pts = e.MarginBounds.Location

            ' The text starts at the horizontal midpoint, 25 pixels above the top margin; drawing
            ' at a point does not use format.
            Dim x As Integer = pts.X + CInt((e.MarginBounds.Width / 2))
            Dim y As Integer = pts.Y - 10 - 15
            Dim newPoint As Point = New Point(x, y)
            Using titleFont As New Font("Arial", 10, FontStyle.Bold)
                ' Needs the grid to sit on a form with an MDI parent; otherwise FindForm or
                ' MdiParent yields Nothing and this line throws NullReferenceException.
                e.Graphics.DrawString(Me._grid.FindForm().MdiParent.Text.Trim(), titleFont, SystemBrushes.WindowText, newPoint)
            End Using

        End If


        '' Footer
        'Printed on date and time
        If bPrintedOn Then
            format.Alignment = StringAlignment.Near
            format.LineAlignment = StringAlignment.Center

            Dim dtNow As DateTime = DateTime.Now
            Dim footer As String = "Printed on :" + dtNow.Date().ToString() + " " + dtNow.TimeOfDay.ToString()

            Dim measure As SizeF = e.Graphics.MeasureString(footer, newFont, New System.Drawing.SizeF(e.MarginBounds.Width, e.MarginBounds.Top + 2), format)

            ' The timestamp sits just below the bottom margin, in a box the size of the measured
            ' text.
            Dim rect11 As New RectangleF(e.MarginBounds.Left, (e.MarginBounds.Top + e.MarginBounds.Height), measure.Width, measure.Height)

            e.Graphics.DrawString(footer, newFont, SystemBrushes.WindowText, rect11, format)
        End If

        ' Right-align the page number.
        format.Alignment = StringAlignment.Far

        ' Far alignment is set only after the timestamp is drawn, so in the reused format it
        ' applies to the page number alone.
        If bPageNo Then

            Dim pageText As String = "Page " + Me.PageNumber.ToString + " of " + Me.TotalPageCount.ToString

            Dim measure As SizeF = e.Graphics.MeasureString(pageText, newFont, New System.Drawing.SizeF(e.MarginBounds.Width, e.MarginBounds.Top + 2), format)

            Dim rect11 As New RectangleF(e.MarginBounds.Left, (e.MarginBounds.Top + e.MarginBounds.Height), e.MarginBounds.Left + e.MarginBounds.Width, measure.Height)

            e.Graphics.DrawString(pageText, newFont, SystemBrushes.WindowText, rect11, format)
        End If

    End Sub

    Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
        MyBase.OnBeginPrint(e)

        If e.PrintAction = PrintAction.PrintToPreview Then
            ' Raised after the base has begun printing, and only for preview jobs, not when
            ' printing to a printer.
            RaiseEvent PreviewGenerated(Me)
        End If

    End Sub

End Class

End Namespace
