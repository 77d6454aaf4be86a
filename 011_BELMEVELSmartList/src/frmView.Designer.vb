<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmView
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmView))
        Me.grd = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
        Me.cmdCompany = New Landevel.UI.XpButton
        Me.lblTitle = New System.Windows.Forms.Label
        Me.cmdCloseCompany = New Landevel.UI.XpButton
        Me.cmdOpenCompany = New Landevel.UI.XpButton
        Me.tv = New Syncfusion.Windows.Forms.Tools.TreeViewAdv
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ExcelToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.VisibleColumnsToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.RefreshToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.imlTreeNodeState = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlGrid = New System.Windows.Forms.Panel
        Me.pnlTree = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.pnlContainer = New System.Windows.Forms.Panel
        Me.TransferToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ExitToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ShowFilterToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.GroupToolStripButton = New System.Windows.Forms.ToolStripButton
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tv.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        Me.pnlTree.SuspendLayout()
        Me.pnlContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2007Blue
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.Name = "grd"
        Me.grd.ShowToolBar = False
        Me.grd.Size = New System.Drawing.Size(413, 437)
        Me.grd.SupportTabKey = True
        Me.grd.TabIndex = 7
        Me.grd.TableControl.CurrentCellBorderStyle.Bottom = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.grd.TableControl.CurrentCellBorderStyle.Left = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.grd.TableControl.CurrentCellBorderStyle.Right = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.grd.TableControl.CurrentCellBorderStyle.Top = System.Windows.Forms.ButtonBorderStyle.Solid
        '
        'cmdCompany
        '
        Me.cmdCompany.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCompany.Location = New System.Drawing.Point(376, 400)
        Me.cmdCompany.Name = "cmdCompany"
        Me.cmdCompany.Size = New System.Drawing.Size(80, 40)
        Me.cmdCompany.TabIndex = 3
        Me.cmdCompany.Text = "Un certain nombre de compagnies"
        Me.cmdCompany.UseVisualStyleBackColor = True
        Me.cmdCompany.Visible = False
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(461, 47)
        Me.lblTitle.TabIndex = 8
        Me.lblTitle.Text = "                                                                                 " & _
            "    "
        '
        'cmdCloseCompany
        '
        Me.cmdCloseCompany.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCloseCompany.Location = New System.Drawing.Point(8, 400)
        Me.cmdCloseCompany.Name = "cmdCloseCompany"
        Me.cmdCloseCompany.Size = New System.Drawing.Size(48, 32)
        Me.cmdCloseCompany.TabIndex = 2
        Me.cmdCloseCompany.Text = "X"
        Me.cmdCloseCompany.UseVisualStyleBackColor = True
        '
        'cmdOpenCompany
        '
        Me.cmdOpenCompany.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdOpenCompany.Location = New System.Drawing.Point(64, 400)
        Me.cmdOpenCompany.Name = "cmdOpenCompany"
        Me.cmdOpenCompany.Size = New System.Drawing.Size(304, 32)
        Me.cmdOpenCompany.TabIndex = 1
        Me.cmdOpenCompany.Text = "Choisir la compagnie que vous voulez ouvrir"
        Me.cmdOpenCompany.UseVisualStyleBackColor = True
        '
        'tv
        '
        Me.tv.BorderInnerColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tv.Controls.Add(Me.cmdOpenCompany)
        Me.tv.Controls.Add(Me.cmdCloseCompany)
        Me.tv.Controls.Add(Me.lblTitle)
        Me.tv.Controls.Add(Me.cmdCompany)
        Me.tv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv.LoadOnDemand = True
        Me.tv.Location = New System.Drawing.Point(0, 0)
        Me.tv.Name = "tv"
        Me.tv.Size = New System.Drawing.Size(461, 437)
        Me.tv.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TransferToolStripButton, Me.PrintToolStripButton, Me.toolStripSeparator, Me.toolStripSeparator1, Me.ExitToolStripButton, Me.HelpToolStripButton, Me.ExcelToolStripButton, Me.ToolStripSeparator2, Me.PrintPreviewToolStripButton, Me.VisibleColumnsToolStripButton, Me.ShowFilterToolStripButton, Me.GroupToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(878, 25)
        Me.ToolStrip1.TabIndex = 27
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton.Text = "&Imprimer"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "A&ide"
        '
        'ExcelToolStripButton
        '
        Me.ExcelToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExcelToolStripButton.Image = CType(resources.GetObject("ExcelToolStripButton.Image"), System.Drawing.Image)
        Me.ExcelToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExcelToolStripButton.Name = "ExcelToolStripButton"
        Me.ExcelToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ExcelToolStripButton.Text = "Excel"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewToolStripButton.Image = CType(resources.GetObject("PrintPreviewToolStripButton.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        Me.PrintPreviewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintPreviewToolStripButton.Text = "Aperçu avant impression"
        '
        'VisibleColumnsToolStripButton
        '
        Me.VisibleColumnsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.VisibleColumnsToolStripButton.Image = CType(resources.GetObject("VisibleColumnsToolStripButton.Image"), System.Drawing.Image)
        Me.VisibleColumnsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.VisibleColumnsToolStripButton.Name = "VisibleColumnsToolStripButton"
        Me.VisibleColumnsToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.VisibleColumnsToolStripButton.Text = "Colonnes visibles"
        '
        'RefreshToolStripButton
        '
        Me.RefreshToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RefreshToolStripButton.Image = CType(resources.GetObject("RefreshToolStripButton.Image"), System.Drawing.Image)
        Me.RefreshToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RefreshToolStripButton.Name = "RefreshToolStripButton"
        Me.RefreshToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.RefreshToolStripButton.Text = "Actualiser"
        '
        'imlTreeNodeState
        '
        Me.imlTreeNodeState.ImageStream = CType(resources.GetObject("imlTreeNodeState.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTreeNodeState.TransparentColor = System.Drawing.Color.Transparent
        Me.imlTreeNodeState.Images.SetKeyName(0, "")
        Me.imlTreeNodeState.Images.SetKeyName(1, "C:\Proprietes - TotalModifications-05-11-2009.pdf")
        Me.imlTreeNodeState.Images.SetKeyName(2, "")
        '
        'pnlGrid
        '
        Me.pnlGrid.Controls.Add(Me.grd)
        Me.pnlGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGrid.Location = New System.Drawing.Point(0, 0)
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Size = New System.Drawing.Size(413, 437)
        Me.pnlGrid.TabIndex = 36
        '
        'pnlTree
        '
        Me.pnlTree.Controls.Add(Me.tv)
        Me.pnlTree.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlTree.Location = New System.Drawing.Point(0, 0)
        Me.pnlTree.Name = "pnlTree"
        Me.pnlTree.Size = New System.Drawing.Size(461, 437)
        Me.pnlTree.TabIndex = 36
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(461, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 437)
        Me.Splitter1.TabIndex = 35
        Me.Splitter1.TabStop = False
        '
        'pnlContainer
        '
        Me.pnlContainer.Controls.Add(Me.pnlGrid)
        Me.pnlContainer.Controls.Add(Me.Splitter1)
        Me.pnlContainer.Controls.Add(Me.pnlTree)
        Me.pnlContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContainer.Location = New System.Drawing.Point(0, 25)
        Me.pnlContainer.Name = "pnlContainer"
        Me.pnlContainer.Size = New System.Drawing.Size(878, 437)
        Me.pnlContainer.TabIndex = 37
        '
        'TransferToolStripButton
        '
        Me.TransferToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TransferToolStripButton.Image = CType(resources.GetObject("TransferToolStripButton.Image"), System.Drawing.Image)
        Me.TransferToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TransferToolStripButton.Name = "TransferToolStripButton"
        Me.TransferToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.TransferToolStripButton.Text = "Transfer Barcode"
        '
        'ExitToolStripButton
        '
        Me.ExitToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExitToolStripButton.Image = CType(resources.GetObject("ExitToolStripButton.Image"), System.Drawing.Image)
        Me.ExitToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExitToolStripButton.Name = "ExitToolStripButton"
        Me.ExitToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ExitToolStripButton.Text = "Exit"
        '
        'ShowFilterToolStripButton
        '
        Me.ShowFilterToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ShowFilterToolStripButton.Image = CType(resources.GetObject("ShowFilterToolStripButton.Image"), System.Drawing.Image)
        Me.ShowFilterToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ShowFilterToolStripButton.Name = "ShowFilterToolStripButton"
        Me.ShowFilterToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ShowFilterToolStripButton.Text = "Montrer le filtre"
        '
        'GroupToolStripButton
        '
        Me.GroupToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GroupToolStripButton.Image = CType(resources.GetObject("GroupToolStripButton.Image"), System.Drawing.Image)
        Me.GroupToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GroupToolStripButton.Name = "GroupToolStripButton"
        Me.GroupToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.GroupToolStripButton.Text = "Groupe"
        '
        'frmView
        '
        Me.ClientSize = New System.Drawing.Size(878, 462)
        Me.Controls.Add(Me.pnlContainer)
        Me.Controls.Add(Me.ToolStrip1)
        Me.KeyPreview = True
        Me.Name = "frmView"
        Me.Text = "ss"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tv.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnlGrid.ResumeLayout(False)
        Me.pnlTree.ResumeLayout(False)
        Me.pnlContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grd As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents cmdCompany As Landevel.UI.XpButton
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents cmdCloseCompany As Landevel.UI.XpButton
    Friend WithEvents cmdOpenCompany As Landevel.UI.XpButton
    Friend WithEvents tv As Syncfusion.Windows.Forms.Tools.TreeViewAdv
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExcelToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPreviewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents VisibleColumnsToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RefreshToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents imlTreeNodeState As System.Windows.Forms.ImageList
    Friend WithEvents pnlGrid As System.Windows.Forms.Panel
    Friend WithEvents pnlTree As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlContainer As System.Windows.Forms.Panel
    Friend WithEvents TransferToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExitToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ShowFilterToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupToolStripButton As System.Windows.Forms.ToolStripButton
End Class
