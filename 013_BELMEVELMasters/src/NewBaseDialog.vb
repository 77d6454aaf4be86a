''' <summary>
''' A plain Windows Forms dialog whose constructor only runs the base form's setup.
''' </summary>
Public Class NewBaseDialog
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

    End Sub

    Private Sub NewBaseDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
