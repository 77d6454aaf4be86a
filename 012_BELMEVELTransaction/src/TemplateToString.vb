''' <summary>
''' Prints a voucher through its templates and also gives the printed page as SVG text (Output),
''' which dot-matrix printing sends on as plain text.
''' </summary>
Public Class TemplateToString
    Inherits AccountsPrinting

    Private mOutput As String = ""

    ''' <summary>The header, details and footer grids' SVG, in that order.</summary>
    Public ReadOnly Property Output() As String
        Get
            Return mOutput
        End Get
    End Property

    Public Shadows Sub PrintVoucher(ByVal gridHeader As Syncfusion.Windows.Forms.Grid.GridControl, ByVal gridDetails As Syncfusion.Windows.Forms.Grid.GridControl, ByVal gridFooter As Syncfusion.Windows.Forms.Grid.GridControl, ByVal options As VoucherPrintOptions)
        MyBase.PrintVoucher(gridHeader, gridDetails, gridFooter, options)
        mOutput = gridHeader.ControlText & gridDetails.ControlText & gridFooter.ControlText
    End Sub
End Class
