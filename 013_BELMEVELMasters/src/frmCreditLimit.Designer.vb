Partial Class frmCreditLimit
    Inherits MasterBaseNew

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents grd As GridExtensions.DataEntryGrid

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreditLimit))
        Me.grd = New GridExtensions.DataEntryGrid
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.pnlGridContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'grd
        '
        resources.ApplyResources(Me.grd, "grd")
        Me.grd.CellDescriptionMode = GridExtensions.CellDescriptionMode.Custom
        Me.grd.CheckRange = True
        Me.grd.CurrentCellColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.grd.HintCellDescriptionDisplay = GridExtensions.HintDescriptionMode.AlwaysAsTooltip
        Me.grd.ID = Nothing
        Me.grd.IsAutoResize = True
        Me.grd.IsSupportOnMouseHover = True
        Me.grd.MasterEntryBehaviour = False
        Me.grd.Name = "grd"
        Me.grd.ShowMessageBoxOnGotFocus = False
        Me.grd.ShowMessageBoxOnKeyDown = False
        Me.grd.ShowRowErrorInfo = False
        Me.grd.ShowRowHeaderImage = False
        Me.grd.ShowRowHeaderText = False
        Me.grd.ToolTipDuration = 1500
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.Controls.Add(Me.grd)
        resources.ApplyResources(Me.pnlGridContainer, "pnlGridContainer")
        Me.pnlGridContainer.Name = "pnlGridContainer"
        '
        'frmCreditLimit
        '
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Name = "frmCreditLimit"
        Me.ShowInTaskbar = False
        Me.Controls.SetChildIndex(Me.pnlGridContainer, 0)
        Me.pnlGridContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
End Class
