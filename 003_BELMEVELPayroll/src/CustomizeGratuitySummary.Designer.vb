Imports Landevel.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomizeGratuitySummary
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
        Me.components = New System.ComponentModel.Container
        Me.chkEmpNo = New Landevel.UI.XpCheckBox2
        Me.chkDateOfBirth = New Landevel.UI.XpCheckBox2
        Me.chkNewJoinees = New Landevel.UI.XpCheckBox2
        Me.chkDeactivatedEmps = New Landevel.UI.XpCheckBox2
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkEmpNo
        '
        Me.chkEmpNo.Location = New System.Drawing.Point(3, 10)
        Me.chkEmpNo.Name = "chkEmpNo"
        Me.chkEmpNo.Properties.Caption = "Employee Code"
        Me.chkEmpNo.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkEmpNo.Size = New System.Drawing.Size(132, 19)
        Me.chkEmpNo.TabIndex = 0
        '
        'chkDateOfBirth
        '
        Me.chkDateOfBirth.Location = New System.Drawing.Point(3, 56)
        Me.chkDateOfBirth.Name = "chkDateOfBirth"
        Me.chkDateOfBirth.Properties.Caption = "Date of Birth"
        Me.chkDateOfBirth.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkDateOfBirth.Size = New System.Drawing.Size(132, 19)
        Me.chkDateOfBirth.TabIndex = 2
        '
        'chkNewJoinees
        '
        Me.chkNewJoinees.Location = New System.Drawing.Point(3, 102)
        Me.chkNewJoinees.Name = "chkNewJoinees"
        Me.chkNewJoinees.Properties.Caption = "New Joinees"
        Me.chkNewJoinees.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkNewJoinees.Size = New System.Drawing.Size(132, 19)
        Me.chkNewJoinees.TabIndex = 3
        '
        'chkDeactivatedEmps
        '
        Me.chkDeactivatedEmps.Location = New System.Drawing.Point(3, 148)
        Me.chkDeactivatedEmps.Name = "chkDeactivatedEmps"
        Me.chkDeactivatedEmps.Properties.Caption = "Deactivated Employees"
        Me.chkDeactivatedEmps.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkDeactivatedEmps.Size = New System.Drawing.Size(163, 19)
        Me.chkDeactivatedEmps.TabIndex = 4
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl3, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl4, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkEmpNo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkDateOfBirth, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkNewJoinees, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkDeactivatedEmps, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(308, 256)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LabelControl3
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelControl3, 6)
        Me.LabelControl3.Location = New System.Drawing.Point(3, 194)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(295, 31)
        Me.LabelControl3.TabIndex = 15
        Me.LabelControl3.Text = "**Based on Selection option in customize screen Gratuity summary will be display " & _
            "the New joinee/Deactivated Employees and DOB is shown if selected otherwise this" & _
            " column are not shown. these column will be expandable to view the Details."
        '
        'LabelControl4
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelControl4, 6)
        Me.LabelControl4.Location = New System.Drawing.Point(3, 231)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(156, 14)
        Me.LabelControl4.TabIndex = 14
        Me.LabelControl4.Text = "**Employee codes are shown by default"
        '
        'LabelControl2
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelControl2, 2)
        Me.LabelControl2.Location = New System.Drawing.Point(141, 56)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(13, 14)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = ">>"
        '
        'LabelControl1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelControl1, 6)
        Me.LabelControl1.Location = New System.Drawing.Point(141, 102)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(13, 14)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = ">>"
        '
        'CustomizeGratuitySummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "CustomizeGratuitySummary"
        Me.Size = New System.Drawing.Size(308, 256)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkEmpNo As Landevel.UI.XpCheckBox2
    Friend WithEvents chkDateOfBirth As Landevel.UI.XpCheckBox2
    Friend WithEvents chkNewJoinees As Landevel.UI.XpCheckBox2
    Friend WithEvents chkDeactivatedEmps As Landevel.UI.XpCheckBox2
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
