''' <summary>
''' The chart, docked to fill the inherited fraChart, is set up entirely in the designer part.
''' </summary>
Friend Class frmChartBase
    ''' <summary>The frame that fills the window and holds the chart.</summary>
    Friend WithEvents fraChart As New Panel

    Public Sub New()
        fraChart.Dock = DockStyle.Fill
        Controls.Add(fraChart)
        InitializeComponent()
    End Sub
End Class
