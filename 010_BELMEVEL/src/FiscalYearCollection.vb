''' <summary>
''' The fiscal years the setup assistant collects for a new company (frmPage3's periods).
''' </summary>
Public Class FiscalYearCollection
    Inherits List(Of IFiscalYear)
End Class
