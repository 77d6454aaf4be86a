Partial Class frmCategoryAnalysis

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Public WithEvents grd As GridExtensions.MyGridControl
    Friend WithEvents grdGT As GridExtensions.MyGridControl
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        ToolTip1 = New System.Windows.Forms.ToolTip(components)
        pnlGridContainer = New System.Windows.Forms.Panel()
        grdGT = New GridExtensions.MyGridControl
        grd = New GridExtensions.MyGridControl
        SuspendLayout()
        '
        'pnlGridContainer
        '
        pnlGridContainer.Name = "pnlGridContainer"
        pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        pnlGridContainer.Controls.Add(grd)
        pnlGridContainer.Controls.Add(grdGT)
        grd.Name = "grd"
        grd.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'grdGT
        '
        grdGT.Name = "grdGT"
        grdGT.Dock = System.Windows.Forms.DockStyle.Bottom
        grdGT.Height = 40
        '
        'frmCategoryAnalysis
        '
        Me.ClientSize = New System.Drawing.Size(392, 358)
        Me.Name = "frmCategoryAnalysis"
        Me.Controls.Add(pnlGridContainer)
        ResumeLayout(False)

    End Sub

End Class
