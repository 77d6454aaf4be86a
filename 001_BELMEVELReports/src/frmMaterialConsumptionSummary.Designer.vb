<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaterialConsumptionSummary
    Inherits BaseReports

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If

        End If
        MyBase.Dispose(disposing)

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.grd = New GridExtensions.MyGridControl
        Me.grdGT = New GridExtensions.MyGridControl
        Me.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.Name = "pnlGridContainer"
        Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridContainer.Controls.Add(Me.grd)
        Me.pnlGridContainer.Controls.Add(Me.grdGT)
        Me.grd.Name = "grd"
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGT.Name = "grdGT"
        Me.grdGT.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdGT.Height = 100
        '
        'frmMaterialConsumptionSummary
        '
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Name = "frmMaterialConsumptionSummary"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Public WithEvents grdGT As GridExtensions.MyGridControl
    Public WithEvents grd As GridExtensions.MyGridControl
End Class
