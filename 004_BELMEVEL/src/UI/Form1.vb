' Form whose only code runs the designer setup in its constructor.
Namespace UI
Public Class Form1

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub groupView1_GroupViewItemSelected(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
End Class
End Namespace
