Partial Class frmServiceCategory

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New Landevel.UI.XpTextBox
        Me.lblCode = New System.Windows.Forms.Label
        Me.txtCode = New Landevel.UI.XpTextBox
        Me.lblCategoryCode = New System.Windows.Forms.Label
        Me.txtCategoryCode = New Landevel.UI.XpTextBox
        Me.lblAccountingCode = New System.Windows.Forms.Label
        Me.txtAccountingCode = New Landevel.UI.XpTextBox
        Me.lblGridDetails = New System.Windows.Forms.Label
        Me.pnlGridDetails = New System.Windows.Forms.Panel
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.grd = New GridExtensions.DataEntryGrid
        Me.pnlGridDetails.SuspendLayout()
        Me.pnlGridContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName, txtName
        '
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "Name"
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(250, 21)
        Me.txtName.TabIndex = 0
        '
        'lblCode, txtCode
        '
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Text = "Code"
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(250, 21)
        Me.txtCode.TabIndex = 1
        '
        'lblCategoryCode, txtCategoryCode
        '
        Me.lblCategoryCode.Name = "lblCategoryCode"
        Me.lblCategoryCode.Text = "Category Code"
        Me.txtCategoryCode.Name = "txtCategoryCode"
        Me.txtCategoryCode.Size = New System.Drawing.Size(250, 21)
        Me.txtCategoryCode.TabIndex = 2
        '
        'lblAccountingCode, txtAccountingCode
        '
        Me.lblAccountingCode.Name = "lblAccountingCode"
        Me.lblAccountingCode.Text = "Accounting Code"
        Me.txtAccountingCode.Name = "txtAccountingCode"
        Me.txtAccountingCode.Size = New System.Drawing.Size(250, 21)
        Me.txtAccountingCode.TabIndex = 3
        '
        'lblGridDetails
        '
        Me.lblGridDetails.Name = "lblGridDetails"
        Me.lblGridDetails.Text = "Rate Details"
        '
        'grd, pnlGridContainer, pnlGridDetails
        '
        Me.grd.Name = "grd"
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.TabIndex = 4
        Me.pnlGridContainer.Controls.Add(Me.grd)
        Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridContainer.Name = "pnlGridContainer"
        Me.pnlGridDetails.Controls.Add(Me.pnlGridContainer)
        Me.pnlGridDetails.Name = "pnlGridDetails"
        Me.pnlGridDetails.Size = New System.Drawing.Size(600, 250)
        '
        'frmServiceCategory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.lblCategoryCode)
        Me.Controls.Add(Me.txtCategoryCode)
        Me.Controls.Add(Me.lblAccountingCode)
        Me.Controls.Add(Me.txtAccountingCode)
        Me.Controls.Add(Me.lblGridDetails)
        Me.Controls.Add(Me.pnlGridDetails)
        Me.Name = "frmServiceCategory"
        Me.Text = "Service Category"
        Me.pnlGridContainer.ResumeLayout(False)
        Me.pnlGridDetails.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Friend WithEvents txtAccountingCode As Landevel.UI.XpTextBox
    Friend WithEvents txtCode As Landevel.UI.XpTextBox
    Friend WithEvents txtName As Landevel.UI.XpTextBox
    Friend WithEvents lblGridDetails As System.Windows.Forms.Label
    Friend WithEvents lblAccountingCode As System.Windows.Forms.Label
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents pnlGridDetails As System.Windows.Forms.Panel
    Friend WithEvents txtCategoryCode As Landevel.UI.XpTextBox
    Friend WithEvents lblCategoryCode As System.Windows.Forms.Label
End Class
