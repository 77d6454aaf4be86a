Partial Class frmExciseStockRegister

#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Private WithEvents grd As GridExtensions.MyGridControl
    Private WithEvents grdGT As GridExtensions.MyGridControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnlGridContainer = New System.Windows.Forms.Panel With {.Name = "pnlGridContainer", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.grd = New GridExtensions.MyGridControl With {.Name = "grd", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.grdGT = New GridExtensions.MyGridControl With {.Name = "grdGT", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 40}
        Me.pnlGridContainer.Controls.Add(Me.grd)
        Me.pnlGridContainer.Controls.Add(Me.grdGT)
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Name = "frmExciseStockRegister"
        Me.Text = "Excise Stock Register"
    End Sub

#End Region


End Class
