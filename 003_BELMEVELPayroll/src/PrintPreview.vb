''' <summary>
''' Print preview window of a report control: the link prints the control under its header
''' area, and the window shows the pages with a print button.
''' </summary>
Public Class PrintPreview
    Inherits Form

    Private WithEvents btnPrint As New Button
    Private ReadOnly preview As New DevExpress.XtraPrinting.Control.PrintControl
    Private ReadOnly link As DevExpress.XtraPrinting.PrintableComponentLink

    Public Sub New(ByVal title As String, ByVal link As DevExpress.XtraPrinting.PrintableComponentLink, ByVal control As Control)
        Me.link = link
        Me.Text = title
        btnPrint.Text = "Print"
        btnPrint.Dock = DockStyle.Top
        preview.Dock = DockStyle.Fill
        Me.Controls.Add(preview)
        Me.Controls.Add(btnPrint)
        link.Component = control
        link.CreateDocument()
        preview.PrintingSystem = link.PrintingSystem
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        Using dlg As New PrintDialog
            dlg.Document = link.PrintingSystem.Document
            If dlg.ShowDialog(Me) = DialogResult.OK Then link.PrintingSystem.Document.Print()
        End Using
    End Sub

End Class
