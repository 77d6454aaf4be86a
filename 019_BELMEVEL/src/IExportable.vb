''' <summary>
''' Any implementer only has to be able to show an export dialog.
''' </summary>
Public Interface IExportable
    Sub ShowExportDialog()
End Interface
