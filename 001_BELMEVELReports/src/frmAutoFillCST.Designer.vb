Partial Class frmAutoFillCST
    Inherits BELMEVEL.Transaction.BaseDialog

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents lblConfiguration As System.Windows.Forms.Label
    Friend WithEvents lblFormType As System.Windows.Forms.Label
    Friend WithEvents lblFormNumber As System.Windows.Forms.Label
    Friend WithEvents lblFormDate As System.Windows.Forms.Label
    Friend WithEvents cboFormType As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents txtFormNumber As Landevel.UI.XpTextBoxFilter
    Friend WithEvents dtpFormDate As BELMEVEL.UI.Controls.TallyDateBlank
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblConfiguration = New System.Windows.Forms.Label
        Me.lblFormType = New System.Windows.Forms.Label
        Me.lblFormNumber = New System.Windows.Forms.Label
        Me.lblFormDate = New System.Windows.Forms.Label
        Me.cboFormType = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.txtFormNumber = New Landevel.UI.XpTextBoxFilter
        Me.dtpFormDate = New BELMEVEL.UI.Controls.TallyDateBlank

        Me.SuspendLayout()
        '
        'lblConfiguration
        '
        Me.lblConfiguration.Location = New System.Drawing.Point(40, 24)
        Me.lblConfiguration.Name = "lblConfiguration"
        Me.lblConfiguration.Size = New System.Drawing.Size(88, 16)
        Me.lblConfiguration.TabIndex = 10
        Me.lblConfiguration.Text = "Enter CST Values"
        '
        'lblFormType
        '
        Me.lblFormType.Location = New System.Drawing.Point(40, 48)
        Me.lblFormType.Name = "lblFormType"
        Me.lblFormType.Size = New System.Drawing.Size(64, 16)
        Me.lblFormType.TabIndex = 9
        Me.lblFormType.Text = "Form Type:"
        '
        'lblFormNumber
        '
        Me.lblFormNumber.Location = New System.Drawing.Point(40, 72)
        Me.lblFormNumber.Name = "lblFormNumber"
        Me.lblFormNumber.Size = New System.Drawing.Size(88, 16)
        Me.lblFormNumber.TabIndex = 8
        Me.lblFormNumber.Text = "Form Number:"
        '
        'lblFormDate
        '
        Me.lblFormDate.Location = New System.Drawing.Point(40, 96)
        Me.lblFormDate.Name = "lblFormDate"
        Me.lblFormDate.Size = New System.Drawing.Size(112, 16)
        Me.lblFormDate.TabIndex = 7
        Me.lblFormDate.Text = "Date of Issue Form:"
        '
        'cboFormType
        '
        Me.cboFormType.AutoCompleteMode = BELMEVEL.UI.Controls.zhAutoCompleteMode.None
        Me.cboFormType.Location = New System.Drawing.Point(152, 48)
        Me.cboFormType.MaxDropDownItems = 16
        Me.cboFormType.Name = "cboFormType"
        Me.cboFormType.Size = New System.Drawing.Size(104, 21)
        Me.cboFormType.Sorted = True
        Me.cboFormType.TabIndex = 0
        '
        'txtFormNumber
        '
        Me.txtFormNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.txtFormNumber.Location = New System.Drawing.Point(152, 72)
        Me.txtFormNumber.Name = "txtFormNumber"
        Me.txtFormNumber.Size = New System.Drawing.Size(104, 20)
        Me.txtFormNumber.TabIndex = 1
        Me.txtFormNumber.Text = ""
        '
        'dtpFormDate
        '
        Me.dtpFormDate.IsCalendar = True
        Me.dtpFormDate.Location = New System.Drawing.Point(152, 96)
        Me.dtpFormDate.Name = "dtpFormDate"
        Me.dtpFormDate.Size = New System.Drawing.Size(104, 20)
        Me.dtpFormDate.TabIndex = 2
        '
        'frmAutoFillCST
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(384, 165)
        Me.Controls.Add(Me.dtpFormDate)
        Me.Controls.Add(Me.txtFormNumber)
        Me.Controls.Add(Me.cboFormType)
        Me.Controls.Add(Me.lblFormDate)
        Me.Controls.Add(Me.lblFormNumber)
        Me.Controls.Add(Me.lblFormType)
        Me.Controls.Add(Me.lblConfiguration)
        Me.Name = "frmAutoFillCST"
        Me.Text = "Auto Fill C.S.T."

        Me.ResumeLayout(False)

    End Sub
End Class
