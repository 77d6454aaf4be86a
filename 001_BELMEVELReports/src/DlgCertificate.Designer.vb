Partial Public Class DlgCertificate

#Region "Dispose"
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Control Declaration"
    Private components As System.ComponentModel.IContainer
    Friend WithEvents TabControlAdv1 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageAdv1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As Landevel.UI.XpTextBox
    Friend WithEvents TextBox2 As Landevel.UI.XpTextBox
    Friend WithEvents TextBox4 As Landevel.UI.XpTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CboParty As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents CboTDS As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents DateTimePicker1 As BELMEVEL.UI.Controls.TallyDate
#End Region

#Region " Windows Form Designer generated code "


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControlAdv1 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageAdv1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New Landevel.UI.XpTextBox
        Me.TextBox2 = New Landevel.UI.XpTextBox
        Me.TextBox4 = New Landevel.UI.XpTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.CboParty = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.CboTDS = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.DateTimePicker1 = New BELMEVEL.UI.Controls.TallyDate
        CType(Me.TabControlAdv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlAdv1.SuspendLayout()
        Me.TabPageAdv1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlAdv1
        '
        Me.TabControlAdv1.BackColor = System.Drawing.SystemColors.Control
        Me.TabControlAdv1.BeforeTouchSize = New System.Drawing.Size(642, 435)
        Me.TabControlAdv1.Controls.Add(Me.TabPageAdv1)
        Me.TabControlAdv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlAdv1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabControlAdv1.Location = New System.Drawing.Point(0, 0)
        Me.TabControlAdv1.Name = "TabControlAdv1"
        Me.TabControlAdv1.Size = New System.Drawing.Size(642, 435)
        Me.TabControlAdv1.TabBackColor = System.Drawing.SystemColors.Control
        Me.TabControlAdv1.TabForeColor = System.Drawing.SystemColors.ControlText
        Me.TabControlAdv1.TabIndex = 394
        Me.TabControlAdv1.TabPanelBackColor = System.Drawing.SystemColors.Control
        Me.TabControlAdv1.ThemesEnabled = True
        '
        'TabPageAdv1
        '
        Me.TabPageAdv1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageAdv1.Controls.Add(Me.Label4)
        Me.TabPageAdv1.Controls.Add(Me.Label3)
        Me.TabPageAdv1.Controls.Add(Me.Label2)
        Me.TabPageAdv1.Controls.Add(Me.Label1)
        Me.TabPageAdv1.Controls.Add(Me.TextBox1)
        Me.TabPageAdv1.Controls.Add(Me.TextBox2)
        Me.TabPageAdv1.Controls.Add(Me.TextBox4)
        Me.TabPageAdv1.Controls.Add(Me.Label5)
        Me.TabPageAdv1.Controls.Add(Me.Label6)
        Me.TabPageAdv1.Controls.Add(Me.CboParty)
        Me.TabPageAdv1.Controls.Add(Me.CboTDS)
        Me.TabPageAdv1.Controls.Add(Me.DateTimePicker1)
        Me.TabPageAdv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPageAdv1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPageAdv1.Location = New System.Drawing.Point(1, 20)
        Me.TabPageAdv1.Name = "TabPageAdv1"
        Me.TabPageAdv1.Size = New System.Drawing.Size(640, 414)
        Me.TabPageAdv1.TabIndex = 0
        Me.TabPageAdv1.Text = "Customized Options"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(42, 189)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Annual Salary"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(-181, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "From Date : "
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(42, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "TDS Number :"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(42, 111)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Party Name :"
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBox1.Font = New System.Drawing.Font("Trebuchet MS", 8.0!)
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(148, 217)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(194, 13)
        Me.TextBox1.TabIndex = 74
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBox2.Font = New System.Drawing.Font("Trebuchet MS", 8.0!)
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(148, 182)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(194, 13)
        Me.TextBox2.TabIndex = 73
        '
        'TextBox4
        '
        Me.TextBox4.AcceptsReturn = True
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBox4.Font = New System.Drawing.Font("Trebuchet MS", 8.0!)
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.TextBox4.Location = New System.Drawing.Point(148, 147)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(194, 13)
        Me.TextBox4.TabIndex = 72
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(-181, 158)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "To Date :"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(42, 225)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Certificate No :"
        '
        'CboParty
        '
        Me.CboParty.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CboParty.BackColorOnFocus = System.Drawing.Color.Silver
        Me.CboParty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.CboParty.ForeColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.CboParty.Location = New System.Drawing.Point(148, 111)
        Me.CboParty.Name = "CboParty"
        Me.CboParty.Size = New System.Drawing.Size(194, 20)
        Me.CboParty.TabIndex = 1
        Me.CboParty.Text = "AutoCompleteCombo3"
        '
        'CboTDS
        '
        Me.CboTDS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CboTDS.BackColorOnFocus = System.Drawing.Color.Silver
        Me.CboTDS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.CboTDS.ForeColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.CboTDS.Location = New System.Drawing.Point(148, 145)
        Me.CboTDS.Name = "CboTDS"
        Me.CboTDS.Size = New System.Drawing.Size(194, 20)
        Me.CboTDS.TabIndex = 2
        Me.CboTDS.Text = "AutoCompleteCombo2"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(528, 112)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(32, 21)
        Me.DateTimePicker1.TabIndex = 8
        '
        'DlgCertificate
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(642, 435)
        Me.Controls.Add(Me.TabControlAdv1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "DlgCertificate"
        Me.Text = "DlgCertificate"
        CType(Me.TabControlAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlAdv1.ResumeLayout(False)
        Me.TabPageAdv1.ResumeLayout(False)
        Me.TabPageAdv1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
