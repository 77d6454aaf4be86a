Namespace Global.MIRIREL.Format
    ''' <summary>Puts amounts into grid cells.</summary>
    Public Class Value
        ''' <summary>Writes cValue into cell (row, col) as a number with iDecimalPlaces places, right-aligned; zero shows blank.</summary>
        Public Shared Sub SetValueN(ByVal grid As Syncfusion.Windows.Forms.Grid.GridControl, ByVal row As Integer, ByVal col As Integer, ByVal cValue As Decimal, Optional ByVal iDecimalPlaces As Integer = 2)
            grid(row, col).Text = If(cValue = 0D, "", cValue.ToString("N" & Math.Max(0, iDecimalPlaces).ToString()))
            grid(row, col).HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Right
        End Sub
    End Class
End Namespace
