<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvoiceGeneration
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.cmbOptions = New System.Windows.Forms.ComboBox()
        Me.grd = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        Me.ReToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeliveryNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbOptions
        '
        Me.cmbOptions.FormattingEnabled = True
        Me.cmbOptions.Location = New System.Drawing.Point(114, 71)
        Me.cmbOptions.Name = "cmbOptions"
        Me.cmbOptions.Size = New System.Drawing.Size(151, 21)
        Me.cmbOptions.TabIndex = 124
        '
        'grd
        '
        Me.grd.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grd.ContextMenuStrip = Me.ContextMenuStrip1
        Me.grd.Location = New System.Drawing.Point(142, 142)
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(123, 100)
        Me.grd.TabIndex = 125
        Me.grd.Text = "DataGridView1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReToolStripMenuItem, Me.DeliveryNoteToolStripMenuItem, Me.PurchaseToolStripMenuItem, Me.SaleToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(141, 92)
        '
        'ReToolStripMenuItem
        '
        Me.ReToolStripMenuItem.Name = "ReToolStripMenuItem"
        Me.ReToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ReToolStripMenuItem.Text = "Re"
        '
        'DeliveryNoteToolStripMenuItem
        '
        Me.DeliveryNoteToolStripMenuItem.Name = "DeliveryNoteToolStripMenuItem"
        Me.DeliveryNoteToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.DeliveryNoteToolStripMenuItem.Text = "Delivery Note"
        '
        'PurchaseToolStripMenuItem
        '
        Me.PurchaseToolStripMenuItem.Name = "PurchaseToolStripMenuItem"
        Me.PurchaseToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.PurchaseToolStripMenuItem.Text = "Purchase"
        '
        'SaleToolStripMenuItem
        '
        Me.SaleToolStripMenuItem.Name = "SaleToolStripMenuItem"
        Me.SaleToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.SaleToolStripMenuItem.Text = "Sale"
        '
        'frmInvoiceGeneration
        '
        Me.ClientSize = New System.Drawing.Size(580, 451)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.cmbOptions)
        Me.Name = "frmInvoiceGeneration"
        Me.Text = "frmInvoiceGeneration"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbOptions As System.Windows.Forms.ComboBox
    Friend WithEvents grd As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ReToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeliveryNoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
