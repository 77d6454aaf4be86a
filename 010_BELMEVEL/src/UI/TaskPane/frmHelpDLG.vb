Namespace UI.TaskPane
    ''' <summary>
    ''' The help task pane docked beside the main window's screens (Help > Pane Help).
    ''' </summary>
    Public Class frmHelpDLG
        Inherits Form
    End Class
End Namespace
