Partial Class frmCostCentreClass
    Inherits MasterBaseNew
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        MyBase.Dispose(Disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblCCClassName As System.Windows.Forms.Label
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents txtCCClassName As Landevel.UI.XpTextBoxFilter
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCostCentreClass))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblCCClassName = New System.Windows.Forms.Label
        Me.grd = New GridExtensions.DataEntryGrid
        Me.txtCCClassName = New Landevel.UI.XpTextBoxFilter
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblCCClassName)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'lblCCClassName
        '
        resources.ApplyResources(Me.lblCCClassName, "lblCCClassName")
        Me.lblCCClassName.Name = "lblCCClassName"
        '
        'grd
        '
        Me.grd.CheckRange = True
        resources.ApplyResources(Me.grd, "grd")
        Me.grd.Name = "grd"
        '
        'txtCCClassName
        '
        Me.txtCCClassName.Borderstyle = 1
        resources.ApplyResources(Me.txtCCClassName, "txtCCClassName")
        Me.txtCCClassName.Flags = 4096
        Me.txtCCClassName.Name = "txtCCClassName"
        '
        'frmCostCentreClass
        '
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.txtCCClassName)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCostCentreClass"
        Me.Text = "Cost Centre Class"
        Me.ShowInTaskbar = False
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.txtCCClassName, 0)
        Me.Controls.SetChildIndex(Me.grd, 0)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
