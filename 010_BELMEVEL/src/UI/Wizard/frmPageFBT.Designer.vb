Namespace UI.Wizard
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPageFBT
    Inherits BELMEVEL.UI.Wizard.BaseSAPage

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPageFBT))
        Me.chkFBT = New Landevel.UI.XpCheckBox2
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtTaxNumber = New Landevel.UI.XpTextBox
        Me.cboAssesseeType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboAssesseeCategory = New DevExpress.XtraEditors.ComboBoxEdit
        Me.chkIsSurchargeApplicable = New Landevel.UI.XpCheckBox2
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.GroupBox1.SuspendLayout()
        CType(Me.cboAssesseeType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAssesseeCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkFBT
        '
        Me.chkFBT.Appearance.Options.UseFont = True
        Me.chkFBT.Location = New System.Drawing.Point(64, 8)
        Me.chkFBT.Name = "chkFBT"
        Me.chkFBT.Size = New System.Drawing.Size(320, 24)
        Me.chkFBT.TabIndex = 20
        Me.chkFBT.Text = "Do you want to enable FBT for your company ?"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtTaxNumber)
        Me.GroupBox1.Controls.Add(Me.cboAssesseeType)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cboAssesseeCategory)
        Me.GroupBox1.Controls.Add(Me.chkIsSurchargeApplicable)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(408, 176)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "FBT Company Details"
        '
        'txtTaxNumber
        '
        Me.txtTaxNumber.Location = New System.Drawing.Point(184, 112)
        Me.txtTaxNumber.Name = "txtTaxNumber"
        Me.txtTaxNumber.Size = New System.Drawing.Size(200, 21)
        Me.txtTaxNumber.TabIndex = 17
        Me.txtTaxNumber.Text = ""
        '
        'cboAssesseeType
        '
        Me.cboAssesseeType.EditValue = ""
        Me.cboAssesseeType.Location = New System.Drawing.Point(184, 72)
        Me.cboAssesseeType.Name = "cboAssesseeType"
        '
        'cboAssesseeType.Properties
        '
        Me.cboAssesseeType.Properties.Items.AddRange(New Object() {"Employer", "Tax Agent / Accounting Firm"})
        Me.cboAssesseeType.Properties.NullText = "Select the assessee type"
        Me.cboAssesseeType.Size = New System.Drawing.Size(200, 21)
        Me.cboAssesseeType.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 24)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Tax File Number :"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(24, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Assessee Type :"
        '
        'cboAssesseeCategory
        '
        Me.cboAssesseeCategory.EditValue = ""
        Me.cboAssesseeCategory.Location = New System.Drawing.Point(184, 32)
        Me.cboAssesseeCategory.Name = "cboAssesseeCategory"
        '
        'cboAssesseeCategory.Properties
        '
        Me.cboAssesseeCategory.Properties.Items.AddRange(New Object() {"IndividualPartnership", "Company"})
        Me.cboAssesseeCategory.Properties.NullText = "Select the assessee category"
        Me.cboAssesseeCategory.Size = New System.Drawing.Size(200, 21)
        Me.cboAssesseeCategory.TabIndex = 12
        '
        'chkIsSurchargeApplicable
        '
        Me.chkIsSurchargeApplicable.Location = New System.Drawing.Point(8, 144)
        Me.chkIsSurchargeApplicable.Name = "chkIsSurchargeApplicable"
        Me.chkIsSurchargeApplicable.Size = New System.Drawing.Size(400, 24)
        Me.chkIsSurchargeApplicable.TabIndex = 5
        Me.chkIsSurchargeApplicable.Text = "Surcharge Applicable ?"
        '
        'PanelControl1
        '
        Me.PanelControl1.LookAndFeel.SkinName = "Office 2003"
        Me.PanelControl1.Size = New System.Drawing.Size(128, 328)
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Image = CType(resources.GetObject("LabelControl1.Appearance.Image"), System.Drawing.Image)
        Me.LabelControl1.Appearance.Options.UseImage = True
        Me.LabelControl1.Location = New System.Drawing.Point(24, 120)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(82, 16)
        Me.LabelControl1.TabIndex = 0
        '
        'frmPageFBT
        '
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkFBT)
        Me.Name = "frmPageFBT"
        Me.Controls.SetChildIndex(Me.chkFBT, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.cboAssesseeType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAssesseeCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkFBT As Landevel.UI.XpCheckBox2
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTaxNumber As Landevel.UI.XpTextBox
    Friend WithEvents cboAssesseeType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboAssesseeCategory As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkIsSurchargeApplicable As Landevel.UI.XpCheckBox2
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl

End Class
End Namespace
