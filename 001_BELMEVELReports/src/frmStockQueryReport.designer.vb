Partial Class frmStockQueryReport
    Inherits BELMEVEL.Reports.BaseReports

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Grd As GridExtensions.MyGridControl
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GrdItemOfSameGroup As GridExtensions.MyGridControl
    Friend WithEvents Grdgdwnbtdet As GridExtensions.MyGridControl
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Grd = New GridExtensions.MyGridControl
        Me.Grdgdwnbtdet = New GridExtensions.MyGridControl
        Me.GrdItemOfSameGroup = New GridExtensions.MyGridControl
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Controls.Add(Me.GrdItemOfSameGroup)
        Me.Panel1.Controls.Add(Me.Grdgdwnbtdet)
        Me.Panel1.Controls.Add(Me.Grd)
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Top
        Me.Grd.Height = 230
        Me.Grd.Name = "Grd"
        Me.Grdgdwnbtdet.Dock = System.Windows.Forms.DockStyle.Top
        Me.Grdgdwnbtdet.Height = 120
        Me.Grdgdwnbtdet.Name = "Grdgdwnbtdet"
        Me.GrdItemOfSameGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdItemOfSameGroup.Name = "GrdItemOfSameGroup"
        Me.ClientSize = New System.Drawing.Size(640, 520)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmStockQueryReport"
        Me.Text = "Stock Query"
    End Sub

End Class
