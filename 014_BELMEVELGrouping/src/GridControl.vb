''' <summary>
''' Grid of the grouping screens; WasValidationErrorInMandatoryColumnException names it as the
''' control to focus.
''' </summary>
Public Class GridControl
    Inherits System.Windows.Forms.DataGridView
End Class
