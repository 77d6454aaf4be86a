''' <summary>
''' Its date and link controls are all declared in the designer part.
''' </summary>
Public Class frmColumnDetails

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
