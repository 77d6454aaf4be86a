Namespace Global.MIRIREL.Format
    ''' <summary>Puts rates into grid cells.</summary>
    Public Class Rate
        ''' <summary>Writes cRate into cell (row, col) with iDecimalPlaces places, right-aligned; zero shows blank.</summary>
        Public Shared Sub SetRate(ByVal grid As Syncfusion.Windows.Forms.Grid.GridControl, ByVal row As Integer, ByVal col As Integer, ByVal cRate As Decimal, Optional ByVal iDecimalPlaces As Integer = 2)
            grid(row, col).Text = If(cRate = 0D, "", cRate.ToString("N" & Math.Max(0, iDecimalPlaces).ToString()))
            grid(row, col).HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Right
        End Sub
    End Class
End Namespace
