Partial Public Class frmAnnexure2
    Inherits BaseReports

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraCustomize = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.grd = New GridExtensions.MyGridControl
        Me.grdtotal = New GridExtensions.MyGridControl
        Me.grdcustomize = New GridExtensions.MyGridControl
        Me.Panel2.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdtotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdcustomize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraCustomize
        '
        Me.fraCustomize.Location = New System.Drawing.Point(1020, 14)
        Me.fraCustomize.Name = "fraCustomize"
        Me.fraCustomize.Size = New System.Drawing.Size(120, 352)
        Me.fraCustomize.TabIndex = 3
        Me.fraCustomize.TabStop = False
        Me.fraCustomize.Text = "Customize"
        Me.fraCustomize.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.grd)
        Me.Panel2.Controls.Add(Me.grdtotal)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(2, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1145, 662)
        Me.Panel2.TabIndex = 4
        '
        'grd
        '
        Me.grd.ActivateCurrentCellBehavior = GridExtensions.GridCurrentCellActivateAction.DblClick
        Me.grd.ExcludeHiddenCellsWhenCopying = False
        Me.grd.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2007Blue
        Me.grd.IncludeHeadersWhenCopying = False
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.Name = "grd"
        Me.grd.ReadOnly = True
        Me.grd.ReadOnlyDrag = False
        Me.grd.Size = New System.Drawing.Size(1137, 446)
        Me.grd.SmartSizeBox = False
        Me.grd.TabIndex = 3
        '
        'grdtotal
        '
        Me.grdtotal.ActivateCurrentCellBehavior = GridExtensions.GridCurrentCellActivateAction.DblClick
        Me.grdtotal.ExcludeHiddenCellsWhenCopying = False
        Me.grdtotal.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2007Blue
        Me.grdtotal.IncludeHeadersWhenCopying = False
        Me.grdtotal.Location = New System.Drawing.Point(1, 207)
        Me.grdtotal.Name = "grdtotal"
        Me.grdtotal.ReadOnlyDrag = False
        Me.grdtotal.Size = New System.Drawing.Size(1137, 219)
        Me.grdtotal.SmartSizeBox = False
        Me.grdtotal.TabIndex = 4
        Me.grdtotal.Visible = False
        '
        'grdcustomize
        '
        Me.grdcustomize.ActivateCurrentCellBehavior = GridExtensions.GridCurrentCellActivateAction.CustomSelect
        Me.grdcustomize.ExcludeHiddenCellsWhenCopying = False
        Me.grdcustomize.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2007Blue
        Me.grdcustomize.IncludeHeadersWhenCopying = False
        Me.grdcustomize.Location = New System.Drawing.Point(86, 56)
        Me.grdcustomize.Name = "grdcustomize"
        Me.grdcustomize.ReadOnlyDrag = False
        Me.grdcustomize.Size = New System.Drawing.Size(915, 536)
        Me.grdcustomize.SmartSizeBox = False
        Me.grdcustomize.TabIndex = 20
        Me.grdcustomize.Visible = False
        '
        'frmAnnexure2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 18)
        Me.ClientSize = New System.Drawing.Size(1149, 666)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "frmAnnexure2"
        Me.Text = "frmAnnexure2"
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Panel2.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdtotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdcustomize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

	 End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents fraCustomize As System.Windows.Forms.GroupBox
	 Friend WithEvents Panel2 As System.Windows.Forms.Panel
	 Friend WithEvents grd As GridExtensions.MyGridControl
    Friend WithEvents grdtotal As GridExtensions.MyGridControl
    Friend WithEvents grdcustomize As GridExtensions.MyGridControl

End Class
