''' <summary>A paper size of the printer's kind with the template's own width and height (hundredths of an inch).</summary>
Public Class PrintGridDocPaperSize
    Inherits System.Drawing.Printing.PaperSize

    Public Sub New(ByVal kind As System.Drawing.Printing.PaperKind, ByVal width As Single, ByVal height As Single)
        MyBase.New(kind.ToString(), CInt(width), CInt(height))
    End Sub
End Class
