''' <summary>
''' The chart, docked to fill the inherited fraChart, is set up entirely in the designer part.
''' </summary>
Friend Class frmChartBase

End Class
