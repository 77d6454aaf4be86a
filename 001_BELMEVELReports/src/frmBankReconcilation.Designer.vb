Partial Class frmBankReconcilation

#Region " Windows Form Designer generated code "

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

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBankReconcilation))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdSave = New Landevel.UI.XpButton
        Me.GridControl1 = New GridExtensions.DataEntryGrid
        Me.grdGT = New GridExtensions.MyGridControl
        Me.Panel1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdSave)
        Me.Panel1.Controls.Add(Me.GridControl1)
        Me.Panel1.Controls.Add(Me.grdGT)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(888, 453)
        Me.Panel1.TabIndex = 2
        '
        'cmdSave
        '
        Me.cmdSave.ACol = Nothing
        Me.cmdSave.BoderColor = System.Drawing.SystemColors.Control
        Me.cmdSave.ButtonColor = System.Drawing.SystemColors.Control
        Me.cmdSave.DataBindings.Add(New System.Windows.Forms.Binding("ACol", Global.BELMEVEL.Reports.My.MySettings.Default, "ACol"))
        Me.cmdSave.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Image = Nothing
        Me.cmdSave.Location = New System.Drawing.Point(4, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.OnLostFocusButtonColor = System.Drawing.SystemColors.Control
        Me.cmdSave.OnMouseEnterBoderColor = System.Drawing.SystemColors.Control
        Me.cmdSave.OnMouseEnterFontColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.ShowItemToolTips = True
        Me.cmdSave.Size = New System.Drawing.Size(76, 24)
        Me.cmdSave.TabIndex = 3
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSave.XpThemes = BELMEVEL.Interfaces.Parent.ACriteria.eXPColors.Blue
        '
        'GridControl1
        '
        Me.btnEdit.ACol = Nothing
        Me.cmdColumnChooser.ACol = Nothing
        Me.cmdSetting_New.ACol = Nothing
        Me.GridControl1.ContextMenu = Nothing
        Me.GridControl1.DataBindings.Add(New System.Windows.Forms.Binding("ACol", Global.BELMEVEL.Reports.My.MySettings.Default, "ACol"))
        Me.GridControl1.EnableContextMenu = True
        Me.GridControl1.FormGuid = Nothing
        Me.GridControl1.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2007Blue
        Me.GridControl1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(0, 30)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.ParentForm = Nothing
        Me.GridControl1.SetActiveRow = True
        Me.GridControl1.SetShortCutKeyAsGlobal = False
        Me.GridControl1.ShortCutKeysEnabled = False
        Me.GridControl1.ShowMessageOnDelete = False
        Me.GridControl1.Size = New System.Drawing.Size(888, 399)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.Text = "DataEntryGrid1"
        Me.GridControl1.UserDefinedSettings = ""
        '
        'grdGT
        '
        Me.btnEdit.ACol = Nothing
        Me.cmdColumnChooser.ACol = Nothing
        Me.cmdSetting_New.ACol = Nothing
        Me.grdGT.BaseStylesMap.AddRange(New Syncfusion.Windows.Forms.Grid.GridBaseStylesPair() {New Syncfusion.Windows.Forms.Grid.GridBaseStylesPair("GridFooterRowBaseStyle", CType(resources.GetObject("grdGT.BaseStylesMap"), Syncfusion.Windows.Forms.Grid.GridBaseStyle))})
        Me.grdGT.ContextMenu = Nothing
        Me.grdGT.DataBindings.Add(New System.Windows.Forms.Binding("ACol", Global.BELMEVEL.Reports.My.MySettings.Default, "ACol", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, 0))
        Me.grdGT.DefaultColWidth = 15
        Me.grdGT.EnableContextMenu = True
        Me.grdGT.FormGuid = Nothing
        Me.grdGT.GridHScrollBar.Buttons = New Syncfusion.Windows.Forms.ScrollBarButton(2) {}
        Me.grdGT.GridVScrollBar.Buttons = New Syncfusion.Windows.Forms.ScrollBarButton(1) {}
        Me.grdGT.ItemWidth = 15
        Me.grdGT.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdGT.Location = New System.Drawing.Point(0, 429)
        Me.grdGT.Name = "grdGT"
        Me.grdGT.ParentForm = Nothing
        Me.grdGT.SetActiveRow = True
        Me.grdGT.SetShortCutKeyAsGlobal = False
        Me.grdGT.ShortCutKeysEnabled = False
        Me.grdGT.ShowMessageOnDelete = False
        Me.grdGT.Size = New System.Drawing.Size(888, 24)
        Me.grdGT.TabIndex = 199
        Me.grdGT.Text = "GridControl1"
        Me.grdGT.UserDefinedSettings = ""
        '
        'frmBankReconcilation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(888, 453)
        Me.Controls.Add(Me.Panel1)
        Me.DockPadding.Bottom = 1
        Me.DockPadding.Left = 1
        Me.DockPadding.Right = 1
        Me.DockPadding.Top = 1
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Name = "frmBankReconcilation"
        Me.DockPadding.Top = CType(1, Short)
        Me.DockPadding.Right = CType(1, Short)
        Me.DockPadding.Left = CType(1, Short)
        Me.DockPadding.Bottom = CType(1, Short)
        Me.Panel1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdSave As Landevel.UI.XpButton
    Friend WithEvents GridControl1 As GridExtensions.DataEntryGrid
    Friend WithEvents grdGT As GridExtensions.MyGridControl
#End Region

End Class
