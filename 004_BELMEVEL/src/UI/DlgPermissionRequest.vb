Namespace UI
''' <summary>
''' Password prompt whose OK and Cancel buttons are the form's accept and cancel buttons.
''' </summary>
Public Class DlgPermissionRequest

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
End Namespace
