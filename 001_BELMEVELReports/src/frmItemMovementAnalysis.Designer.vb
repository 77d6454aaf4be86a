<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemMovementAnalysis
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
	Public WithEvents grd As GridExtensions.MyGridControl
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmItemMovementAnalysis))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.pnlGridContainer = New System.Windows.Forms.Panel
		Me.grd = New GridExtensions.MyGridControl
		Me.pnlGridContainer.SuspendLayout()
		CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'pnlGridContainer
		'
		Me.pnlGridContainer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.pnlGridContainer.Controls.Add(Me.grd)
		Me.pnlGridContainer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.pnlGridContainer.Name = "pnlGridContainer"
		Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
		'
		'grd
		'
		Me.grd.AllowProportinalColumnSizing = False
		Me.grd.BackColor = System.Drawing.SystemColors.Window
		Me.grd.Name = "grd"
		Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
		Me.grd.SetConvertToAdobePDF = False
		Me.grd.SetConvertToExcel = False
		Me.grd.SetConvertToHTML = False
		Me.grd.SetConvertToRTF = False
		Me.grd.SetConvertToText = False
		Me.grd.SetEnableDisableFooter = True
		Me.grd.SetExcludeHeaderOnCopy = False
		Me.grd.SetIncludeDateTime = False
		Me.grd.SetOrientation = True
		Me.grd.SetPrintGrid = True
		Me.grd.SetPrintPrintPreview = True
		Me.grd.SetReportTitle = ""
		Me.grd.SetResetGrid = True
		Me.grd.SetShowGridLines = True
		Me.grd.SetShowPrintDialogCopiesNumericUpDown = True
		Me.grd.SetShowRecordCountInFooter = True
		Me.grd.SetShowTimeInHeading = True
		Me.grd.SetShowTimeInPageFooter = True
		Me.grd.ShowVertScrollBar = True
		Me.grd.VScrollBarVisible = True
		'
		'frmItemMovementAnalysis
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(476, 253)
		Me.Controls.Add(Me.pnlGridContainer)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "frmItemMovementAnalysis"
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Text = "Item Movement Analysis [* No Stock Transactions Recorded ]"
		Me.pnlGridContainer.ResumeLayout(False)
		CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
