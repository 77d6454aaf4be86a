<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaymentStatus
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.btnOk = New Landevel.UI.XpButton2
        Me.cmbPayType = New Landevel.UI.XpComboBox2
        Me.btnCancel = New Landevel.UI.XpButton2
        CType(Me.cmbPayType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 24)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Select Pay Status"
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnOk.Location = New System.Drawing.Point(128, 88)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "&Ok"
        '
        'cmbPayType
        '
        Me.cmbPayType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.cmbPayType.Location = New System.Drawing.Point(120, 16)
        Me.cmbPayType.Name = "cmbPayType"
        '
        'cmbPayType.Properties
        '
        Me.cmbPayType.Properties.BeforeEnterBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.cmbPayType.Properties.BeforeLeaveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.cmbPayType.Properties.ImmediatePopup = True
        Me.cmbPayType.Properties.Items.AddRange(New Object() {"Pending", "Paid"})
        Me.cmbPayType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPayType.Size = New System.Drawing.Size(152, 20)
        Me.cmbPayType.TabIndex = 3
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnCancel.Location = New System.Drawing.Point(208, 88)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        '
        'frmPaymentStatus
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(304, 137)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.cmbPayType)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.LabelControl1)
        Me.MaximumSize = New System.Drawing.Size(312, 164)
        Me.MinimumSize = New System.Drawing.Size(312, 164)
        Me.Name = "frmPaymentStatus"
        Me.Text = "Change Pay Status"
        CType(Me.cmbPayType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOk As Landevel.UI.XpButton2
    Friend WithEvents cmbPayType As Landevel.UI.XpComboBox2
    Friend WithEvents btnCancel As Landevel.UI.XpButton2
End Class
