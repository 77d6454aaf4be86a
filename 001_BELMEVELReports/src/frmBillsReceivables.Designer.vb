Partial Class frmBillsReceivables

#Region "Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            Static bInProcedure As Boolean
            If bInProcedure = False Then
                bInProcedure = True
                If Not components Is Nothing Then
                    components.Dispose()
                End If
                bInProcedure = False
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
	Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
	Public WithEvents grd As GridExtensions.MyGridControl
    Friend WithEvents grdGT As GridExtensions.MyGridControl
	
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBillsReceivables))
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.grd = New GridExtensions.MyGridControl
        Me.grdGT = New GridExtensions.MyGridControl
        Me.pnlGridContainer.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlGridContainer.Controls.Add(Me.grd)
        Me.pnlGridContainer.Controls.Add(Me.grdGT)
        Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridContainer.Location = New System.Drawing.Point(0, 0)
        Me.pnlGridContainer.Name = "pnlGridContainer"
        Me.pnlGridContainer.Size = New System.Drawing.Size(888, 453)
        Me.pnlGridContainer.TabIndex = 2
        '
        'grd
        '
        Me.btnEdit.ACol = Nothing
        Me.cmdColumnChooser.ACol = Nothing
        Me.cmdSetting_New.ACol = Nothing
        Me.grd.BaseStylesMap.AddRange(New Syncfusion.Windows.Forms.Grid.GridBaseStylesPair() {New Syncfusion.Windows.Forms.Grid.GridBaseStylesPair("GridFooterRowBaseStyle", CType(resources.GetObject("grd.BaseStylesMap"), Syncfusion.Windows.Forms.Grid.GridBaseStyle))})
        Me.grd.ContextMenu = Nothing
        Me.grd.DefaultCornernColStyle = Nothing
        Me.grd.DefaultRowStyle = Nothing
        Me.grd.DefaultStyle = Nothing
        Me.grd.EnableContextMenu = True
        Me.grd.FormGuid = Nothing
        Me.grd.GridVScrollBar.Buttons = New Syncfusion.Windows.Forms.ScrollBarButton(2) {}
        Me.grd.LeftColVisible = 0
        Me.grd.Location = New System.Drawing.Point(0, 72)
        Me.grd.Name = "grd"
        Me.grd.ParentForm = Nothing
        Me.grd.SetActiveRow = True
        Me.grd.SetShortCutKeyAsGlobal = False
        Me.grd.ShortCutKeysEnabled = False
        Me.grd.ShowMessageOnDelete = False
        Me.grd.Size = New System.Drawing.Size(888, 350)
        Me.grd.SupportDragDrop = False
        Me.grd.SupportMultipleOwner = False
        Me.grd.TabIndex = 5
        Me.grd.Text = "GridControl1"
        Me.grd.UserDefinedSettings = ""
        '
        'grdGT
        '
        Me.btnEdit.ACol = Nothing
        Me.cmdColumnChooser.ACol = Nothing
        Me.cmdSetting_New.ACol = Nothing
        Me.grdGT.BaseStylesMap.AddRange(New Syncfusion.Windows.Forms.Grid.GridBaseStylesPair() {New Syncfusion.Windows.Forms.Grid.GridBaseStylesPair("GridFooterRowBaseStyle", CType(resources.GetObject("grdGT.BaseStylesMap"), Syncfusion.Windows.Forms.Grid.GridBaseStyle))})
        Me.grdGT.ContextMenu = Nothing
        Me.grdGT.DefaultCornernColStyle = Nothing
        Me.grdGT.DefaultRowStyle = Nothing
        Me.grdGT.DefaultStyle = Nothing
        Me.grdGT.EnableContextMenu = True
        Me.grdGT.FormGuid = Nothing
        Me.grdGT.GridHScrollBar.Buttons = New Syncfusion.Windows.Forms.ScrollBarButton(2) {}
        Me.grdGT.GridVScrollBar.Buttons = New Syncfusion.Windows.Forms.ScrollBarButton(1) {}
        Me.grdGT.Location = New System.Drawing.Point(0, 48)
        Me.grdGT.Name = "grdGT"
        Me.grdGT.ParentForm = Nothing
        Me.grdGT.SetActiveRow = True
        Me.grdGT.SetShortCutKeyAsGlobal = False
        Me.grdGT.ShortCutKeysEnabled = False
        Me.grdGT.ShowMessageOnDelete = False
        Me.grdGT.Size = New System.Drawing.Size(1112, 40)
        Me.grdGT.SupportDragDrop = False
        Me.grdGT.SupportMultipleOwner = False
        Me.grdGT.TabIndex = 197
        Me.grdGT.Text = "GridControl1"
        Me.grdGT.UserDefinedSettings = ""
        '
        'frmBillsReceivables
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(888, 453)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.DockPadding.Bottom = 1
        Me.DockPadding.Left = 1
        Me.DockPadding.Right = 1
        Me.DockPadding.Top = 1
        Me.Name = "frmBillsReceivables"
        Me.DockPadding.Top = CType(1, Short)
        Me.DockPadding.Right = CType(1, Short)
        Me.DockPadding.Left = CType(1, Short)
        Me.DockPadding.Bottom = CType(1, Short)
        Me.pnlGridContainer.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
