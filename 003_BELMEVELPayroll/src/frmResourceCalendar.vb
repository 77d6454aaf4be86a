''' <summary>
''' Declares the resource calendar form; its load, date validation, data source and close routines
''' have empty bodies and no Handles clauses.
''' </summary>
<ColorScheme(900)> _
Public Class frmResourceCalendar

    Private Sub frmResourceCalendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub dtpDate_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub SetDataSource()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

End Class
