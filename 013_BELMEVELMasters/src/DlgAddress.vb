Imports BELMEVEL
Imports BELMEVEL.Transaction

''' <summary>
''' Merges with the designer partial, which supplies the BaseDialog base.
''' </summary>
Class DlgAddress

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
