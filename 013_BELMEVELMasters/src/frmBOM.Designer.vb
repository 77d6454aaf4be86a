<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmBOM
	Inherits BaseDialog2

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub

    Public WithEvents grd As GridExtensions.DataEntryGrid
    Private WithEvents lbl_Unit As System.Windows.Forms.Label
    Public WithEvents txt_Unit As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents pnlBaseQuantity As System.Windows.Forms.Panel
    Friend WithEvents pnlItemKit As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents chkIsItemKit As Landevel.UI.XpCheckBox
    Friend WithEvents chkPrint As Landevel.UI.XpCheckBox
    Friend WithEvents chkCalculate As Landevel.UI.XpCheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents grdAddlCost As GridExtensions.DataEntryGrid

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grd = New GridExtensions.DataEntryGrid
        Me.lbl_Unit = New System.Windows.Forms.Label
        Me.txt_Unit = New Landevel.UI.XpTextBoxFilter2
        Me.pnlBaseQuantity = New System.Windows.Forms.Panel
        Me.pnlItemKit = New System.Windows.Forms.FlowLayoutPanel
        Me.chkIsItemKit = New Landevel.UI.XpCheckBox
        Me.chkPrint = New Landevel.UI.XpCheckBox
        Me.chkCalculate = New Landevel.UI.XpCheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.grdAddlCost = New GridExtensions.DataEntryGrid
        Me.SuspendLayout()
        '
        'pnlBaseQuantity: the quantity the components make, in the item's unit
        '
        Me.lbl_Unit.AutoSize = True
        Me.lbl_Unit.Location = New System.Drawing.Point(8, 8)
        Me.lbl_Unit.Name = "lbl_Unit"
        Me.lbl_Unit.Text = "Components of (base quantity)"
        Me.txt_Unit.Location = New System.Drawing.Point(200, 5)
        Me.txt_Unit.Name = "txt_Unit"
        Me.txt_Unit.Size = New System.Drawing.Size(100, 20)
        Me.pnlBaseQuantity.Controls.Add(Me.lbl_Unit)
        Me.pnlBaseQuantity.Controls.Add(Me.txt_Unit)
        Me.pnlBaseQuantity.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBaseQuantity.Name = "pnlBaseQuantity"
        Me.pnlBaseQuantity.Size = New System.Drawing.Size(600, 32)
        '
        'pnlItemKit
        '
        Me.chkIsItemKit.AutoSize = True
        Me.chkIsItemKit.Name = "chkIsItemKit"
        Me.chkIsItemKit.Text = "Item is a Kit"
        Me.chkPrint.AutoSize = True
        Me.chkPrint.Name = "chkPrint"
        Me.chkPrint.Text = "Print Components"
        Me.chkCalculate.AutoSize = True
        Me.chkCalculate.Name = "chkCalculate"
        Me.chkCalculate.Text = "Calculate Rate from Components"
        Me.pnlItemKit.Controls.Add(Me.chkIsItemKit)
        Me.pnlItemKit.Controls.Add(Me.chkPrint)
        Me.pnlItemKit.Controls.Add(Me.chkCalculate)
        Me.pnlItemKit.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlItemKit.Name = "pnlItemKit"
        Me.pnlItemKit.Size = New System.Drawing.Size(600, 30)
        '
        'grd: the components
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Name = "grd"
        '
        'Label1, grdAddlCost: the additional cost of manufacture
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Additional Cost of Manufacture"
        Me.grdAddlCost.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdAddlCost.Name = "grdAddlCost"
        Me.grdAddlCost.Size = New System.Drawing.Size(600, 120)
        '
        'frmBOM
        '
        Me.ClientSize = New System.Drawing.Size(600, 420)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grdAddlCost)
        Me.Controls.Add(Me.pnlItemKit)
        Me.Controls.Add(Me.pnlBaseQuantity)
        Me.Name = "frmBOM"
        Me.Text = "Bill of Materials"
        Me.ResumeLayout(False)
    End Sub
End Class
