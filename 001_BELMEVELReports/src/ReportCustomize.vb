''' <summary>
''' The plain options dialog of a report that has no DlgCR dialog of its own: shows the report's
''' options object in a property grid for editing.
''' </summary>
Public Class ReportCustomize
    Inherits Form

    Public Sub New(ByVal options As Object)
        Text = "Customize"
        StartPosition = FormStartPosition.CenterParent
        Dim grid As New PropertyGrid
        grid.Dock = DockStyle.Fill
        grid.SelectedObject = options
        Dim btnOK As New Button
        btnOK.Text = "OK"
        btnOK.DialogResult = DialogResult.OK
        btnOK.Dock = DockStyle.Bottom
        Controls.Add(grid)
        Controls.Add(btnOK)
        AcceptButton = btnOK
    End Sub
End Class
