<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class DlgSort
    Inherits System.Windows.Forms.Form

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
        Me.GroupBox1 = New Landevel.UI.XpGroupBox2
        Me.ComboBox1 = New Landevel.UI.XpComboBox
        Me.ButtonOk = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ButtonClearAll = New System.Windows.Forms.Button
        Me.RadioButton2 = New Landevel.UI.XpRadioButton
        Me.RadioButton1 = New Landevel.UI.XpRadioButton
        Me.GroupBox2 = New Landevel.UI.XpGroupBox2
        Me.RadioButton3 = New Landevel.UI.XpRadioButton
        Me.RadioButton4 = New Landevel.UI.XpRadioButton
        Me.ComboBox2 = New Landevel.UI.XpComboBox
        Me.GroupBox3 = New Landevel.UI.XpGroupBox2
        Me.RadioButton5 = New Landevel.UI.XpRadioButton
        Me.RadioButton6 = New Landevel.UI.XpRadioButton
        Me.ComboBox3 = New Landevel.UI.XpComboBox
        Me.GroupBox4 = New Landevel.UI.XpGroupBox2
        Me.RadioButton7 = New Landevel.UI.XpRadioButton
        Me.RadioButton8 = New Landevel.UI.XpRadioButton
        Me.ComboBox4 = New Landevel.UI.XpComboBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.ButtonOk)
        Me.GroupBox1.Controls.Add(Me.ButtonCancel)
        Me.GroupBox1.Controls.Add(Me.ButtonClearAll)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(275, 85)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.Text = "Sort By"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(13, 33)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(155, 21)
        Me.ComboBox1.TabIndex = 11
        Me.ComboBox1.Text = "XpComboBox1"
        '
        'ButtonOk
        '
        Me.ButtonOk.Enabled = False
        Me.ButtonOk.Location = New System.Drawing.Point(181, 13)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.TabIndex = 0
        Me.ButtonOk.Text = "&OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonCancel.CausesValidation = False
        Me.ButtonCancel.Location = New System.Drawing.Point(181, 49)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.TabIndex = 1
        Me.ButtonCancel.Text = "&Cancel"
        '
        'ButtonClearAll
        '
        Me.ButtonClearAll.CausesValidation = False
        Me.ButtonClearAll.Location = New System.Drawing.Point(100, 57)
        Me.ButtonClearAll.Name = "ButtonClearAll"
        Me.ButtonClearAll.TabIndex = 2
        Me.ButtonClearAll.Text = "Clear All"
        '
        'RadioButton2
        '
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.Location = New System.Drawing.Point(13, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(158, 24)
        Me.RadioButton2.TabIndex = 9
        Me.RadioButton2.Text = "Descending"
        '
        'RadioButton1
        '
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Location = New System.Drawing.Point(13, 0)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(75, 24)
        Me.RadioButton1.TabIndex = 8
        Me.RadioButton1.Text = "Ascending"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 85)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(275, 85)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Then By"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(13, 20)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(88, 24)
        Me.RadioButton3.TabIndex = 11
        Me.RadioButton3.Text = "Descending"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(13, 0)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(88, 24)
        Me.RadioButton4.TabIndex = 10
        Me.RadioButton4.Text = "Ascending"
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(13, 46)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(154, 21)
        Me.ComboBox2.TabIndex = 13
        Me.ComboBox2.Text = "XlComboBox2"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Controls.Add(Me.ComboBox3)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(0, 170)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(275, 85)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Then By"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(13, 20)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(88, 24)
        Me.RadioButton5.TabIndex = 12
        Me.RadioButton5.Text = "Descending"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(13, 0)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(88, 24)
        Me.RadioButton6.TabIndex = 11
        Me.RadioButton6.Text = "Ascending"
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(13, 46)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(154, 21)
        Me.ComboBox3.TabIndex = 14
        Me.ComboBox3.Text = "XpComboBox3"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton7)
        Me.GroupBox4.Controls.Add(Me.RadioButton8)
        Me.GroupBox4.Controls.Add(Me.ComboBox4)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(0, 255)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(275, 85)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Then By"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(13, 20)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(88, 24)
        Me.RadioButton7.TabIndex = 12
        Me.RadioButton7.Text = "Descending"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(13, 0)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(88, 24)
        Me.RadioButton8.TabIndex = 11
        Me.RadioButton8.Text = "Ascending"
        '
        'ComboBox4
        '
        Me.ComboBox4.Location = New System.Drawing.Point(13, 46)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(154, 21)
        Me.ComboBox4.TabIndex = 14
        Me.ComboBox4.Text = "XpComboBox4"
        '
        'frmSort
        '
        Me.AcceptButton = Me.ButtonOk
        Me.CancelButton = Me.ButtonCancel
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmSort"
        Me.ShowInTaskbar = False
        Me.Text = "Sort"
        Me.Controls.SetChildIndex(Me.GroupBox4, 0)
        Me.Controls.SetChildIndex(Me.GroupBox3, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As Landevel.UI.XpGroupBox2
    Friend WithEvents ComboBox1 As Landevel.UI.XpComboBox
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonClearAll As System.Windows.Forms.Button
    Friend WithEvents RadioButton2 As Landevel.UI.XpRadioButton
    Friend WithEvents RadioButton1 As Landevel.UI.XpRadioButton
    Friend WithEvents GroupBox2 As Landevel.UI.XpGroupBox2
    Friend WithEvents RadioButton3 As Landevel.UI.XpRadioButton
    Friend WithEvents RadioButton4 As Landevel.UI.XpRadioButton
    Friend WithEvents ComboBox2 As Landevel.UI.XpComboBox
    Friend WithEvents GroupBox3 As Landevel.UI.XpGroupBox2
    Friend WithEvents RadioButton5 As Landevel.UI.XpRadioButton
    Friend WithEvents RadioButton6 As Landevel.UI.XpRadioButton
    Friend WithEvents ComboBox3 As Landevel.UI.XpComboBox
    Friend WithEvents GroupBox4 As Landevel.UI.XpGroupBox2
    Friend WithEvents RadioButton7 As Landevel.UI.XpRadioButton
    Friend WithEvents RadioButton8 As Landevel.UI.XpRadioButton
    Friend WithEvents ComboBox4 As Landevel.UI.XpComboBox
End Class
