<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MemorizeDocument
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MemorizeDocument))
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDocumentName = New Landevel.UI.XpTextBoxFilter2
        Me.Label4 = New Global.BELMEVEL.Transaction.newLabel
        Me.chkRemindMe = New Landevel.UI.XpCheckBox2
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboHowOften = New Landevel.UI.XpComboBox2
        Me.dtpStartDate = New Landevel.UI.XpDateTimePicker2
        Me.Label6 = New System.Windows.Forms.Label
        Me.ButtonCancel = New Landevel.UI.XpButton2
        Me.Label7 = New System.Windows.Forms.Label
        Me.ButtonHelp = New Landevel.UI.XpButton2
        Me.ButtonOK = New Landevel.UI.XpButton2
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.Transparent
        Me.PanelTop.Controls.Add(Me.Label2)
        Me.PanelTop.Controls.Add(Me.Label1)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(648, 59)
        Me.PanelTop.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(10, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(261, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "A memorized document is marked to be saved in a list."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(10, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Memorize Document Details"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 13)
        Me.Label3.TabIndex = 105
        Me.Label3.Text = "Document Name"
        '
        'txtDocumentName
        '
        Me.txtDocumentName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.txtDocumentName.Filter = Landevel.UI.FilterType.Char
        Me.txtDocumentName.Location = New System.Drawing.Point(107, 65)
        Me.txtDocumentName.MaxLength = 50
        Me.txtDocumentName.Name = "txtDocumentName"
        Me.txtDocumentName.Size = New System.Drawing.Size(317, 19)
        Me.txtDocumentName.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 13)
        Me.Label4.TabIndex = 106
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkRemindMe
        '
        Me.chkRemindMe.BackColor = System.Drawing.Color.Transparent
        Me.chkRemindMe.Checked = True
        Me.chkRemindMe.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRemindMe.Location = New System.Drawing.Point(109, 90)
        Me.chkRemindMe.Name = "chkRemindMe"
        Me.chkRemindMe.Size = New System.Drawing.Size(96, 21)
        Me.chkRemindMe.TabIndex = 2
        Me.chkRemindMe.Text = "Remind Me"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 13)
        Me.Label5.TabIndex = 107
        Me.Label5.Text = "How Often in Days"
        '
        'cboHowOften
        '
        Me.cboHowOften.Location = New System.Drawing.Point(107, 111)
        Me.cboHowOften.Name = "cboHowOften"
        Me.cboHowOften.Size = New System.Drawing.Size(317, 21)
        Me.cboHowOften.Style = Landevel.UI.ComboBoxStyle.DropDownList
        Me.cboHowOften.TabIndex = 3
        '
        'dtpStartDate
        '
        Me.dtpStartDate.CustomFormat = "MM/dd/yyyy"
        Me.dtpStartDate.Location = New System.Drawing.Point(107, 137)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(135, 21)
        Me.dtpStartDate.TabIndex = 4
        Me.dtpStartDate.Value = New Date(2006, 11, 21, 13, 24, 58, 601)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 108
        Me.Label6.Text = "Start/Date"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(548, 218)
        Me.ButtonCancel.CausesValidation = False
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(80, 19)
        Me.ButtonCancel.TabIndex = 0
        Me.ButtonCancel.Text = "Cancel"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(5, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(625, 14)
        Me.Label7.TabIndex = 150
        Me.Label7.Text = " "
        '
        'ButtonHelp
        '
        Me.ButtonHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ButtonHelp.Location = New System.Drawing.Point(460, 218)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(80, 19)
        Me.ButtonHelp.TabIndex = 152
        Me.ButtonHelp.Text = "Help"
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(372, 218)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(80, 19)
        Me.ButtonOK.TabIndex = 0
        Me.ButtonOK.Text = "Ok"
        '
        'MemorizeDocument
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(648, 242)
        Me.Controls.Add(Me.ButtonHelp)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dtpStartDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboHowOften)
        Me.Controls.Add(Me.chkRemindMe)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtDocumentName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.ButtonOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MemorizeDocument"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Memorize Document"
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDocumentName As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents Label4 As newLabel
    Friend WithEvents chkRemindMe As Landevel.UI.XpCheckBox2
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboHowOften As Landevel.UI.XpComboBox2
    Friend WithEvents dtpStartDate As Landevel.UI.XpDateTimePicker2
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ButtonCancel As Landevel.UI.XpButton2
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ButtonHelp As Landevel.UI.XpButton2
    Friend WithEvents ButtonOK As Landevel.UI.XpButton2
End Class
