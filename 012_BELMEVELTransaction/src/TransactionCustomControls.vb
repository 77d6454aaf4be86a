' CancelledWaterMark adds nothing to DORLEVIA.PerPixelAlphaForm, and frmInvoiceGeneration declares
' no members here.
Imports DRADEREL

Friend Class frmInvoiceGeneration

End Class
Public Class CancelledWaterMark
    Inherits DORLEVIA.PerPixelAlphaForm

End Class
