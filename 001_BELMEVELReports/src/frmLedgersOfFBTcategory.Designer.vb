Imports Syncfusion.Windows.Forms

Partial Class frmLedgersOfFBTcategory

#Region " Windows Form Designer generated code "

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
    Public WithEvents grd As GridExtensions.MyGridControl
    Friend WithEvents grdGT As GridExtensions.MyGridControl
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLedgersOfFBTcategory))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.grdGT = New GridExtensions.MyGridControl
        Me.grd = New GridExtensions.MyGridControl
        Me.pnlGridContainer.SuspendLayout()
        CType(Me.grdGT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.Controls.Add(Me.grdGT)
        Me.pnlGridContainer.Controls.Add(Me.grd)
        resources.ApplyResources(Me.pnlGridContainer, "pnlGridContainer")
        Me.pnlGridContainer.Name = "pnlGridContainer"
        '
        'grdGT
        '
        Me.grdGT.Appearance.AllowPrintRowRange = True
        Me.grdGT.Appearance.AutoScroll = True
        Me.grdGT.Appearance.PrintWithBestFit = False
        resources.ApplyResources(Me.grdGT, "grdGT")
        Me.grdGT.BackColor = System.Drawing.SystemColors.Window
        Me.grdGT.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdGT.Base.MergeOptions.SpaceRows = True
        Me.grdGT.Base.Options.BaseFlags.AllowSort = False
        Me.grdGT.Base.Options.BaseFlags.ShowAsteriskInHeader = False
        Me.grdGT.Base.Options.BaseFlags.ShowErrorBubble = False
        Me.grdGT.Base.Options.BaseFlags.ShowFilterInHeader = False
        Me.grdGT.Base.Options.BaseFlags.ShowGridMode = False
        Me.grdGT.Base.Options.BaseFlags.ShowSortInHeader = False
        Me.grdGT.Base.Options.BaseFlags.ShowUpDownInHeader = False
        Me.grdGT.Base.Options.BaseFlags.SupportDrawCause = False
        Me.grdGT.ClipboardCopyOptions.ShowErrorMessageBoxOnException = False
        Me.grdGT.ControllerOptions = Syncfusion.Windows.Forms.Grid.GridToolTipControllerOptions.HoverCellsOnly
        Me.grdGT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdGT.GridControlStyle.AllowTableDirectional = True
        Me.grdGT.IndicateUnsavedChanges = False
        Me.grdGT.LeftColVisible = True
        Me.grdGT.Location = New System.Drawing.Point(680, 4)
        Me.grdGT.Name = "grdGT"
        Me.grdGT.Office2007ScrollBars = True
        Me.grdGT.PrintingOptions.HorizontalGridLines = True
        Me.grdGT.PrintingOptions.VerticalGridLines = True
        Me.grdGT.SaveRowHeight = False
        Me.grdGT.ShowTabs = False
        Me.grdGT.Style = GridVisualStyles.Office2007Blue
        Me.grdGT.TabIndex = 1
        Me.grdGT.TopColVisible = True
        Me.grdGT.VersionInfo = "4.0400.0003.1510"
        '
        'grd
        '
        Me.grd.Appearance.AllowPrintRowRange = True
        Me.grd.Appearance.AutoScroll = True
        Me.grd.Appearance.PrintWithBestFit = False
        resources.ApplyResources(Me.grd, "grd")
        Me.grd.BackColor = System.Drawing.SystemColors.Window
        Me.grd.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grd.Base.MergeOptions.SpaceRows = True
        Me.grd.Base.Options.BaseFlags.AllowSort = False
        Me.grd.Base.Options.BaseFlags.ShowAsteriskInHeader = False
        Me.grd.Base.Options.BaseFlags.ShowErrorBubble = False
        Me.grd.Base.Options.BaseFlags.ShowFilterInHeader = False
        Me.grd.Base.Options.BaseFlags.ShowGridMode = False
        Me.grd.Base.Options.BaseFlags.ShowSortInHeader = False
        Me.grd.Base.Options.BaseFlags.ShowUpDownInHeader = False
        Me.grd.Base.Options.BaseFlags.SupportDrawCause = False
        Me.grd.ClipboardCopyOptions.ShowErrorMessageBoxOnException = False
        Me.grd.ControllerOptions = Syncfusion.Windows.Forms.Grid.GridToolTipControllerOptions.HoverCellsOnly
        Me.grd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grd.GridControlStyle.AllowTableDirectional = True
        Me.grd.IndicateUnsavedChanges = False
        Me.grd.Location = New System.Drawing.Point(4, 4)
        Me.grd.Name = "grd"
        Me.grd.Office2007ScrollBars = True
        Me.grd.PrintingOptions.HorizontalGridLines = True
        Me.grd.PrintingOptions.VerticalGridLines = True
        Me.grd.ShowTabs = False
        Me.grd.Style = GridVisualStyles.Office2007Blue
        Me.grd.TabIndex = 0
        Me.grd.VersionInfo = "4.0400.0003.1510"
        '
        'frmLedgersOfFBTcategory
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Name = "frmLedgersOfFBTcategory"
        Me.pnlGridContainer.ResumeLayout(False)
        CType(Me.grdGT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
