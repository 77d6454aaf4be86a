''' <summary>
''' Legend window that stays above other windows once loaded and closes from its button.
''' </summary>
Public Class frmLegends

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub frmLegends_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        TopMost = True
    End Sub
End Class
