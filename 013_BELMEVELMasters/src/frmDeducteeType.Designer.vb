Partial Public Class frmDeducteeType

#Region "  Windows Forms Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Friend WithEvents txtDeducteeStatus As Landevel.UI.XpTextBox
    Friend WithEvents txtResidentialStatus As Landevel.UI.XpTextBox
    Friend WithEvents txtName As Landevel.UI.XpTextBox
    Friend WithEvents lblGridDetails As System.Windows.Forms.Label
    Friend WithEvents lblDeducteeStatus As System.Windows.Forms.Label
    Friend WithEvents lblResidentialStatus As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents pnlGridDetails As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New Landevel.UI.XpTextBox
        Me.lblResidentialStatus = New System.Windows.Forms.Label
        Me.txtResidentialStatus = New Landevel.UI.XpTextBox
        Me.lblDeducteeStatus = New System.Windows.Forms.Label
        Me.txtDeducteeStatus = New Landevel.UI.XpTextBox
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
        'lblResidentialStatus, txtResidentialStatus
        '
        Me.lblResidentialStatus.Name = "lblResidentialStatus"
        Me.lblResidentialStatus.Text = "Residential Status"
        Me.txtResidentialStatus.Name = "txtResidentialStatus"
        Me.txtResidentialStatus.Size = New System.Drawing.Size(250, 21)
        Me.txtResidentialStatus.TabIndex = 1
        '
        'lblDeducteeStatus, txtDeducteeStatus
        '
        Me.lblDeducteeStatus.Name = "lblDeducteeStatus"
        Me.lblDeducteeStatus.Text = "Deductee Status"
        Me.txtDeducteeStatus.Name = "txtDeducteeStatus"
        Me.txtDeducteeStatus.Size = New System.Drawing.Size(250, 21)
        Me.txtDeducteeStatus.TabIndex = 2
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
        'frmDeducteeType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblResidentialStatus)
        Me.Controls.Add(Me.txtResidentialStatus)
        Me.Controls.Add(Me.lblDeducteeStatus)
        Me.Controls.Add(Me.txtDeducteeStatus)
        Me.Controls.Add(Me.lblGridDetails)
        Me.Controls.Add(Me.pnlGridDetails)
        Me.Name = "frmDeducteeType"
        Me.Text = "Deductee Type"
        Me.pnlGridContainer.ResumeLayout(False)
        Me.pnlGridDetails.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

#End Region

End Class
