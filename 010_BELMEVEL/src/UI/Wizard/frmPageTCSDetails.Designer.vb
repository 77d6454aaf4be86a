Namespace UI.Wizard
Partial Class frmPageTCSDetails
    Inherits BaseSAPage

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkTCS = New Landevel.UI.XpCheckBox2
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtTaxAssessmentNumber = New Landevel.UI.XpTextBox2
        Me.txtIncomeTaxCircle = New Landevel.UI.XpTextBox2
        Me.cboCollectorType = New Landevel.UI.XpComboBox2
        Me.txtPerson = New Landevel.UI.XpTextBox2
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtDesignation = New Landevel.UI.XpTextBox2
        Me.GroupBox1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(12, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(372, 48)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Select the check box if it is necessary to keep TCS Details and enter the Assessm" & _
            "ent Number and the Income Tax Circle.This is an optional feature which you may c" & _
            "ontinue without inputing the details here"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkTCS)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtTaxAssessmentNumber)
        Me.GroupBox1.Controls.Add(Me.txtIncomeTaxCircle)
        Me.GroupBox1.Controls.Add(Me.cboCollectorType)
        Me.GroupBox1.Controls.Add(Me.txtPerson)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 50)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(372, 138)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'chkTCS
        '
        Me.chkTCS.FillColor = System.Drawing.Color.Empty
        Me.chkTCS.Location = New System.Drawing.Point(11, 11)
        Me.chkTCS.Name = "chkTCS"
        Me.chkTCS.OldSchoolColor = False
        Me.chkTCS.Rounded = True
        Me.chkTCS.Size = New System.Drawing.Size(145, 20)
        Me.chkTCS.TabIndex = 0
        Me.chkTCS.Text = "TCS Details"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Assessment No"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Income Tax Circle"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(24, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Collector Type"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(24, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Collected By"
        '
        'txtTaxAssessmentNumber
        '
        Me.txtTaxAssessmentNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTaxAssessmentNumber.ForeColor = System.Drawing.Color.DimGray
        Me.txtTaxAssessmentNumber.Location = New System.Drawing.Point(128, 89)
        Me.txtTaxAssessmentNumber.MaxLength = 100
        Me.txtTaxAssessmentNumber.Name = "txtTaxAssessmentNumber"
        Me.txtTaxAssessmentNumber.Size = New System.Drawing.Size(232, 20)
        Me.txtTaxAssessmentNumber.TabIndex = 3
        '
        'txtIncomeTaxCircle
        '
        Me.txtIncomeTaxCircle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtIncomeTaxCircle.ForeColor = System.Drawing.Color.DimGray
        Me.txtIncomeTaxCircle.Location = New System.Drawing.Point(128, 58)
        Me.txtIncomeTaxCircle.MaxLength = 100
        Me.txtIncomeTaxCircle.Name = "txtIncomeTaxCircle"
        Me.txtIncomeTaxCircle.Size = New System.Drawing.Size(232, 20)
        Me.txtIncomeTaxCircle.TabIndex = 2
        '
        'cboCollectorType
        '
        Me.cboCollectorType.ForeColor = System.Drawing.SystemColors.Desktop
        Me.cboCollectorType.Location = New System.Drawing.Point(128, 27)
        Me.cboCollectorType.Name = "cboCollectorType"
        Me.cboCollectorType.OldSchoolColor = False
        Me.cboCollectorType.Rounded = True
        Me.cboCollectorType.Size = New System.Drawing.Size(200, 22)
        Me.cboCollectorType.TabIndex = 1
        '
        'txtPerson
        '
        Me.txtPerson.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPerson.ForeColor = System.Drawing.Color.DimGray
        Me.txtPerson.Location = New System.Drawing.Point(128, 112)
        Me.txtPerson.MaxLength = 100
        Me.txtPerson.Name = "txtPerson"
        Me.txtPerson.Size = New System.Drawing.Size(232, 20)
        Me.txtPerson.TabIndex = 4
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.txtDesignation)
        Me.PanelControl1.Location = New System.Drawing.Point(13, 193)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(372, 100)
        Me.PanelControl1.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelControl1.Location = New System.Drawing.Point(8, 11)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "Designation"
        '
        'txtDesignation
        '
        Me.txtDesignation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDesignation.ForeColor = System.Drawing.Color.DimGray
        Me.txtDesignation.Location = New System.Drawing.Point(8, 25)
        Me.txtDesignation.MaxLength = 100
        Me.txtDesignation.Multiline = True
        Me.txtDesignation.Name = "txtDesignation"
        Me.txtDesignation.Size = New System.Drawing.Size(352, 63)
        Me.txtDesignation.TabIndex = 4
        '
        'frmPageTCSDetails
        '
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmPageTCSDetails"
        Me.Size = New System.Drawing.Size(399, 309)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkTCS As Landevel.UI.XpCheckBox2
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTaxAssessmentNumber As Landevel.UI.XpTextBox2
    Friend WithEvents txtIncomeTaxCircle As Landevel.UI.XpTextBox2
    Friend WithEvents cboCollectorType As Landevel.UI.XpComboBox2
    Friend WithEvents txtPerson As Landevel.UI.XpTextBox2
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDesignation As Landevel.UI.XpTextBox2

End Class
End Namespace
