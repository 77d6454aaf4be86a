Imports BELMEVEL.BizLogic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMRPList
    Inherits MasterBaseNew

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMRPList))
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuPopUp = New System.Windows.Forms.ContextMenu
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'grd
        '
        Me.grd.ContextMenu = Me.mnuPopUp
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.grd.EmbeddedNavigator.Name = ""
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.MainView = Me.grdView
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(760, 638)
        Me.grd.TabIndex = 0
        Me.grd.Text = "UltraGridControl1"
        '
        'grdView
        '
        Me.grdView.GroupPanelText = " "
        Me.grdView.Name = "grdView"
        Me.grdView.OptionsBehavior.Editable = False
        Me.grdView.OptionsBehavior.ReadOnly = True
        Me.grdView.OptionsCustomization.AllowFilter = False
        Me.grdView.OptionsCustomization.AllowGroup = False
        Me.grdView.OptionsCustomization.AllowSort = False
        Me.grdView.OptionsFilter.AllowFilterEditor = False
        Me.grdView.OptionsFilter.AllowMRUFilterList = False
        Me.grdView.OptionsFind.AllowFindPanel = False
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'frmMRPList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(760, 638)
        Me.pnlOuterSub.Controls.Add(Me.grd)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMRPList"
        Me.Text = "MRP Card"
        Me.pnlOuterSub.Controls.SetChildIndex(Me.grd, 0)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents mnuPopUp As System.Windows.Forms.ContextMenu
End Class
