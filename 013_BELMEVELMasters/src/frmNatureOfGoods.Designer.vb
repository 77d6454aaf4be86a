Partial Class frmNatureOfGoods
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Friend WithEvents txtPaymentCode As Landevel.UI.XpTextBox
    Friend WithEvents txtSection As Landevel.UI.XpTextBox
    Friend WithEvents txtName As Landevel.UI.XpTextBox
    Friend WithEvents lblGridDetails As System.Windows.Forms.Label
    Friend WithEvents lblPaymentCode As System.Windows.Forms.Label
    Friend WithEvents lblSection As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents pnlGridDetails As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New Landevel.UI.XpTextBox
        Me.lblSection = New System.Windows.Forms.Label
        Me.txtSection = New Landevel.UI.XpTextBox
        Me.lblPaymentCode = New System.Windows.Forms.Label
        Me.txtPaymentCode = New Landevel.UI.XpTextBox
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
        'lblSection, txtSection
        '
        Me.lblSection.Name = "lblSection"
        Me.lblSection.Text = "Section"
        Me.txtSection.Name = "txtSection"
        Me.txtSection.Size = New System.Drawing.Size(250, 21)
        Me.txtSection.TabIndex = 1
        '
        'lblPaymentCode, txtPaymentCode
        '
        Me.lblPaymentCode.Name = "lblPaymentCode"
        Me.lblPaymentCode.Text = "Payment Code"
        Me.txtPaymentCode.Name = "txtPaymentCode"
        Me.txtPaymentCode.Size = New System.Drawing.Size(250, 21)
        Me.txtPaymentCode.TabIndex = 2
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
        Me.grd.TabIndex = 3
        Me.pnlGridContainer.Controls.Add(Me.grd)
        Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridContainer.Name = "pnlGridContainer"
        Me.pnlGridDetails.Controls.Add(Me.pnlGridContainer)
        Me.pnlGridDetails.Name = "pnlGridDetails"
        Me.pnlGridDetails.Size = New System.Drawing.Size(600, 250)
        '
        'frmNatureOfGoods
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblSection)
        Me.Controls.Add(Me.txtSection)
        Me.Controls.Add(Me.lblPaymentCode)
        Me.Controls.Add(Me.txtPaymentCode)
        Me.Controls.Add(Me.lblGridDetails)
        Me.Controls.Add(Me.pnlGridDetails)
        Me.Name = "frmNatureOfGoods"
        Me.Text = "Nature Of Goods"
        Me.pnlGridContainer.ResumeLayout(False)
        Me.pnlGridDetails.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
