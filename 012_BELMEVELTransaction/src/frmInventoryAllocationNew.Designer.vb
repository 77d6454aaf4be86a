Partial Class frmInventoryAllocationNew
    Inherits BELMEVEL.Transaction.XtraBaseDialog

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

#Region " Sync "
    Public WithEvents grd As GridExtensions.DataEntryGrid
#End Region

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  Do not modify it
    'using the code editor.
    Private WithEvents lbl_ActualQuantity As System.Windows.Forms.Label
    Private WithEvents lbl_BilledQuantity As System.Windows.Forms.Label
    Private WithEvents lbl_Amount As System.Windows.Forms.Label
    Private WithEvents lbl_AccountName As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInventoryAllocationNew))
        Me.lbl_AccountName = New System.Windows.Forms.Label
        Me.lbl_Amount = New System.Windows.Forms.Label
        Me.lbl_BilledQuantity = New System.Windows.Forms.Label
        Me.lbl_ActualQuantity = New System.Windows.Forms.Label
        Me.grd = New GridExtensions.DataEntryGrid
        Me.SuspendLayout()
        resources.ApplyResources(Me.XTraTabPage1, "XTraTabPage1")
        '
        'XTraTabPage2
        '
        resources.ApplyResources(Me.XTraTabPage2, "XTraTabPage2")
        '
        'cmb_Master
        '
        resources.ApplyResources(Me.cmb_Master, "cmb_Master")
        '
        'StatusBarPanel1
        '
        resources.ApplyResources(Me.StatusBarPanel1, "StatusBarPanel1")
        '
        'StatusBarPanel2
        '
        resources.ApplyResources(Me.StatusBarPanel2, "StatusBarPanel2")
        '
        'txt_Master
        '
        resources.ApplyResources(Me.txt_Master, "txt_Master")
        '
        'pnl_Footer
        '
        resources.ApplyResources(Me.pnl_Footer, "pnl_Footer")
        Me.pnl_Footer.Controls.Add(Me.lbl_ActualQuantity)
        Me.pnl_Footer.Controls.Add(Me.lbl_BilledQuantity)
        Me.pnl_Footer.Controls.Add(Me.lbl_Amount)
        Me.pnl_Footer.Controls.Add(Me.lbl_AccountName)
        '
        'XTraTabControl1
        '
        resources.ApplyResources(Me.XTraTabControl1, "XTraTabControl1")
        '
        'lbl_ActualQuantity
        '
        resources.ApplyResources(Me.lbl_ActualQuantity, "lbl_ActualQuantity")
        Me.lbl_ActualQuantity.Name = "lbl_ActualQuantity"
        '
        'lbl_BilledQuantity
        '
        resources.ApplyResources(Me.lbl_BilledQuantity, "lbl_BilledQuantity")
        Me.lbl_BilledQuantity.Name = "lbl_BilledQuantity"
        '
        'lbl_Amount
        '
        resources.ApplyResources(Me.lbl_Amount, "lbl_Amount")
        Me.lbl_Amount.Name = "lbl_Amount"
        '
        'lbl_AccountName
        '
        resources.ApplyResources(Me.lbl_AccountName, "lbl_AccountName")
        Me.lbl_AccountName.Name = "lbl_AccountName"
        '
        'frmInventoryAllocationNew
        '
        resources.ApplyResources(Me, "$this")
        Me.grd.Name = "grd"
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.grd)
        Me.grd.BringToFront()
        Me.lbl_AccountName.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbl_Amount.Dock = System.Windows.Forms.DockStyle.Right
        Me.ClientSize = New System.Drawing.Size(560, 300)
        Me.Name = "frmInventoryAllocationNew"
        Me.pnl_Footer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
