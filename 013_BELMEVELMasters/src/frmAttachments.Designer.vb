Option Explicit On 
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttachments
    Inherits BaseDialog2

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grd = New GridExtensions.DataEntryGrid()
        Me.grd.Name = "grd"
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.grd)
        Me.ClientSize = New System.Drawing.Size(420, 260)
        Me.Name = "frmAttachments"
        Me.Text = "Attachments"
    End Sub

End Class
