Imports Landevel.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomizeExpatReports
    Inherits BaseCustomizeControl

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Control Designer
    'It can be modified using the Control Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.chkDeactivatedEmployees = New Landevel.UI.XpCheckBox2
        Me.chkEmailID = New Landevel.UI.XpCheckBox2
        Me.cmbSortingMethod = New Landevel.UI.XpComboBox
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.chkEmpNo = New Landevel.UI.XpCheckBox2
        Me.pnlExpiry = New System.Windows.Forms.Panel
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.lblExpiryInNextnDays = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtExpiryInNextnDays = New Landevel.UI.XpTextBox2
        Me.chkExpiryInDays = New Landevel.UI.XpCheckBox2
        Me.chkAllEmployees = New Landevel.UI.XpCheckBox2
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblShowExpiryInDays = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.pnlExpiry.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkDeactivatedEmployees
        '
        Me.chkDeactivatedEmployees.Location = New System.Drawing.Point(3, 100)
        Me.chkDeactivatedEmployees.Name = "chkDeactivatedEmployees"
        Me.chkDeactivatedEmployees.Properties.Caption = "Deactivated Employees"
        Me.chkDeactivatedEmployees.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkDeactivatedEmployees.Size = New System.Drawing.Size(140, 19)
        Me.chkDeactivatedEmployees.TabIndex = 4
        '
        'chkEmailID
        '
        Me.chkEmailID.Location = New System.Drawing.Point(3, 56)
        Me.chkEmailID.Name = "chkEmailID"
        Me.chkEmailID.Properties.Caption = "Birthday List"
        Me.chkEmailID.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkEmailID.Size = New System.Drawing.Size(140, 19)
        Me.chkEmailID.TabIndex = 2
        '
        'cmbSortingMethod
        '
        Me.cmbSortingMethod.Location = New System.Drawing.Point(149, 30)
        Me.cmbSortingMethod.Name = "cmbSortingMethod"
        Me.cmbSortingMethod.Properties.AllowFocused = False
        Me.cmbSortingMethod.Properties.AutoHeight = False
        Me.cmbSortingMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSortingMethod.Properties.DropDownRows = 3
        Me.cmbSortingMethod.Properties.NullText = ""
        Me.cmbSortingMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSortingMethod.Size = New System.Drawing.Size(139, 20)
        Me.cmbSortingMethod.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(3, 33)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(139, 14)
        Me.LabelControl1.TabIndex = 138
        Me.LabelControl1.Text = "Sorting Method"
        '
        'chkEmpNo
        '
        Me.chkEmpNo.Location = New System.Drawing.Point(3, 10)
        Me.chkEmpNo.Name = "chkEmpNo"
        Me.chkEmpNo.Properties.Caption = "Employee Code"
        Me.chkEmpNo.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkEmpNo.Size = New System.Drawing.Size(140, 19)
        Me.chkEmpNo.TabIndex = 1
        '
        'pnlExpiry
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.pnlExpiry, 3)
        Me.pnlExpiry.Controls.Add(Me.LabelControl7)
        Me.pnlExpiry.Controls.Add(Me.lblExpiryInNextnDays)
        Me.pnlExpiry.Controls.Add(Me.LabelControl5)
        Me.pnlExpiry.Controls.Add(Me.txtExpiryInNextnDays)
        Me.pnlExpiry.Controls.Add(Me.chkExpiryInDays)
        Me.pnlExpiry.Location = New System.Drawing.Point(3, 145)
        Me.pnlExpiry.Name = "pnlExpiry"
        Me.pnlExpiry.Size = New System.Drawing.Size(284, 54)
        Me.pnlExpiry.TabIndex = 138
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(93, 5)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(98, 14)
        Me.LabelControl7.TabIndex = 140
        Me.LabelControl7.Text = "Expiry in next (days)"
        '
        'lblExpiryInNextnDays
        '
        Me.lblExpiryInNextnDays.Location = New System.Drawing.Point(3, 30)
        Me.lblExpiryInNextnDays.Name = "lblExpiryInNextnDays"
        Me.lblExpiryInNextnDays.Size = New System.Drawing.Size(98, 14)
        Me.lblExpiryInNextnDays.TabIndex = 0
        Me.lblExpiryInNextnDays.Text = "Expiry in next (days)"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(22, 3)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(74, 14)
        Me.LabelControl5.TabIndex = 139
        Me.LabelControl5.Text = "Expiring in days"
        '
        'txtExpiryInNextnDays
        '
        Me.txtExpiryInNextnDays.Location = New System.Drawing.Point(149, 27)
        Me.txtExpiryInNextnDays.Name = "txtExpiryInNextnDays"
        Me.txtExpiryInNextnDays.Size = New System.Drawing.Size(37, 20)
        Me.txtExpiryInNextnDays.TabIndex = 4
        Me.txtExpiryInNextnDays.Text = "SaveData;XpTextBox2;System.String"
        '
        'chkExpiryInDays
        '
        Me.chkExpiryInDays.Location = New System.Drawing.Point(3, 1)
        Me.chkExpiryInDays.Name = "chkExpiryInDays"
        Me.chkExpiryInDays.Size = New System.Drawing.Size(20, 19)
        Me.chkExpiryInDays.TabIndex = 2
        '
        'chkAllEmployees
        '
        Me.chkAllEmployees.Location = New System.Drawing.Point(3, 78)
        Me.chkAllEmployees.Name = "chkAllEmployees"
        Me.chkAllEmployees.Properties.Caption = "Employees having ExpPassport details"
        Me.chkAllEmployees.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkAllEmployees.Size = New System.Drawing.Size(243, 19)
        Me.chkAllEmployees.TabIndex = 3
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.chkEmpNo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbSortingMethod, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkEmailID, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkAllEmployees, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkDeactivatedEmployees, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlExpiry, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblShowExpiryInDays, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl4, 0, 7)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(298, 258)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblShowExpiryInDays
        '
        Me.lblShowExpiryInDays.Location = New System.Drawing.Point(149, 10)
        Me.lblShowExpiryInDays.Name = "lblShowExpiryInDays"
        Me.lblShowExpiryInDays.Size = New System.Drawing.Size(64, 14)
        Me.lblShowExpiryInDays.TabIndex = 141
        Me.lblShowExpiryInDays.Text = "Days expiring"
        '
        'LabelControl4
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelControl4, 6)
        Me.LabelControl4.Location = New System.Drawing.Point(3, 203)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(252, 14)
        Me.LabelControl4.TabIndex = 142
        Me.LabelControl4.Text = "** Expat Report will be sorted based on ExpPassport ExpDate**"
        '
        'CustomizeExpatReports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "CustomizeExpatReports"
        Me.Size = New System.Drawing.Size(298, 258)
        Me.pnlExpiry.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkDeactivatedEmployees As Landevel.UI.XpCheckBox2
    Friend WithEvents chkEmailID As Landevel.UI.XpCheckBox2
    Friend WithEvents cmbSortingMethod As Landevel.UI.XpComboBox
    Friend WithEvents chkEmpNo As Landevel.UI.XpCheckBox2
    Friend WithEvents pnlExpiry As System.Windows.Forms.Panel
    Friend WithEvents txtExpiryInNextnDays As Landevel.UI.XpTextBox2
    Friend WithEvents chkExpiryInDays As Landevel.UI.XpCheckBox2
    Friend WithEvents chkAllEmployees As Landevel.UI.XpCheckBox2
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblShowExpiryInDays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExpiryInNextnDays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
End Class
