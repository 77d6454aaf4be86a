''' <summary>Limits of the amounts typed in the payroll grids.</summary>
Public Class TextFormatInfo
    ''' <summary>The largest amount a grid cell takes. Guess: 9,999,999,999.99.</summary>
    Public Shared ReadOnly Property TextFormatInfoValue As String = "9999999999.99"
End Class
