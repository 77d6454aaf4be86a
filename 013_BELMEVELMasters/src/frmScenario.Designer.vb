Partial Class frmScenario

	Private WithEvents txt_Name As Landevel.UI.XpTextBoxFilter
	Private WithEvents Chk_Include As Landevel.UI.XpCheckBox
	Private WithEvents Chk_Exclude As Landevel.UI.XpCheckBox
	Private WithEvents Chk_Tracking As Landevel.UI.XpCheckBox
	Private WithEvents lbl_Name As System.Windows.Forms.Label
	Private WithEvents lbl_Include As System.Windows.Forms.Label
	Private WithEvents lbl_Exclude As System.Windows.Forms.Label
	Private WithEvents lst_Include As Landevel.UI.XpCheckedListBox
	Private WithEvents lst_Exclude As Landevel.UI.XpCheckedListBox

#Region "Dispose"

	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
#End Region

#Region "Designer Code"

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScenario))
		Me.lbl_Name = New System.Windows.Forms.Label
		Me.txt_Name = New Landevel.UI.XpTextBoxFilter
		Me.Chk_Include = New Landevel.UI.XpCheckBox
		Me.Chk_Exclude = New Landevel.UI.XpCheckBox
		Me.Chk_Tracking = New Landevel.UI.XpCheckBox
		Me.lbl_Include = New System.Windows.Forms.Label
		Me.lbl_Exclude = New System.Windows.Forms.Label
		Me.lst_Include = New Landevel.UI.XpCheckedListBox
		Me.lst_Exclude = New Landevel.UI.XpCheckedListBox
		Me.SuspendLayout()
		'
		'lbl_Name
		'
		Me.lbl_Name.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.lbl_Name.Location = New System.Drawing.Point(8, 8)
		Me.lbl_Name.Name = "lbl_Name"
		Me.lbl_Name.Size = New System.Drawing.Size(104, 16)
		Me.lbl_Name.TabIndex = 0
		Me.lbl_Name.Text = "Name"
		'
		'txt_Name
		'
		Me.txt_Name.Location = New System.Drawing.Point(136, 8)
		Me.txt_Name.MaxLength = 35
		Me.txt_Name.Name = "txt_Name"
		Me.txt_Name.Size = New System.Drawing.Size(224, 17)
		Me.txt_Name.TabIndex = 1
		'
		'Chk_Include
		'
		Me.Chk_Include.Checked = False
		Me.Chk_Include.CheckState = System.Windows.Forms.CheckState.Unchecked
		Me.Chk_Include.Location = New System.Drawing.Point(136, 56)
		Me.Chk_Include.Name = "Chk_Include"
		Me.Chk_Include.Size = New System.Drawing.Size(96, 16)
		Me.Chk_Include.TabIndex = 5
		Me.Chk_Include.Text = "Include All"
		'
		'Chk_Exclude
		'
		Me.Chk_Exclude.Checked = False
		Me.Chk_Exclude.CheckState = System.Windows.Forms.CheckState.Unchecked
		Me.Chk_Exclude.Location = New System.Drawing.Point(136, 128)
		Me.Chk_Exclude.Name = "Chk_Exclude"
		Me.Chk_Exclude.Size = New System.Drawing.Size(104, 16)
		Me.Chk_Exclude.TabIndex = 7
		Me.Chk_Exclude.Text = "Exclude All"
		'
		'Chk_Tracking
		'
		Me.Chk_Tracking.Checked = False
		Me.Chk_Tracking.CheckState = System.Windows.Forms.CheckState.Unchecked
		Me.Chk_Tracking.Location = New System.Drawing.Point(8, 200)
		Me.Chk_Tracking.Name = "Chk_Tracking"
		Me.Chk_Tracking.Size = New System.Drawing.Size(128, 16)
		Me.Chk_Tracking.TabIndex = 9
		Me.Chk_Tracking.Text = "Scenario Tracking"
		'
		'lbl_Include
		'
		Me.lbl_Include.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.lbl_Include.Location = New System.Drawing.Point(8, 56)
		Me.lbl_Include.Name = "lbl_Include"
		Me.lbl_Include.Size = New System.Drawing.Size(88, 16)
		Me.lbl_Include.TabIndex = 4
		Me.lbl_Include.Text = "Include"
		'
		'lbl_Exclude
		'
		Me.lbl_Exclude.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.lbl_Exclude.Location = New System.Drawing.Point(8, 128)
		Me.lbl_Exclude.Name = "lbl_Exclude"
		Me.lbl_Exclude.Size = New System.Drawing.Size(88, 16)
		Me.lbl_Exclude.TabIndex = 6
		Me.lbl_Exclude.Text = "Exclude"
		'
		'lst_Include
		'
		Me.lst_Include.CompareMember = Nothing
		Me.lst_Include.DataSource = Nothing
		Me.lst_Include.DisplayMember = Nothing
		Me.lst_Include.Enabled = False
		Me.lst_Include.IntegralHeight = False
		Me.lst_Include.ItemHeight = 16
		Me.lst_Include.Location = New System.Drawing.Point(136, 80)
		Me.lst_Include.Name = "lst_Include"
		Me.lst_Include.Size = New System.Drawing.Size(224, 32)
		Me.lst_Include.TabIndex = 17
		'
		'lst_Exclude
		'
		Me.lst_Exclude.CompareMember = Nothing
		Me.lst_Exclude.DataSource = Nothing
		Me.lst_Exclude.DisplayMember = Nothing
		Me.lst_Exclude.Enabled = False
		Me.lst_Exclude.IntegralHeight = False
		Me.lst_Exclude.ItemHeight = 16
		Me.lst_Exclude.Location = New System.Drawing.Point(136, 152)
		Me.lst_Exclude.Name = "lst_Exclude"
		Me.lst_Exclude.Size = New System.Drawing.Size(224, 32)
		Me.lst_Exclude.TabIndex = 18
		'
		'frmScenario
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.ClientSize = New System.Drawing.Size(1096, 594)
		Me.Controls.Add(Me.Chk_Tracking)
		Me.Controls.Add(Me.Chk_Exclude)
		Me.Controls.Add(Me.Chk_Include)
		Me.Controls.Add(Me.txt_Name)
		Me.Controls.Add(Me.lbl_Exclude)
		Me.Controls.Add(Me.lbl_Include)
		Me.Controls.Add(Me.lbl_Name)
		Me.Controls.Add(Me.lst_Include)
		Me.Controls.Add(Me.lst_Exclude)
		Me.Enabled = True
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "frmScenario"
		Me.ShowInTaskbar = False
		Me.Text = "Scenario"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.Controls.SetChildIndex(Me.lst_Exclude, 0)
		Me.Controls.SetChildIndex(Me.lst_Include, 0)
		Me.Controls.SetChildIndex(Me.lbl_Name, 0)
		Me.Controls.SetChildIndex(Me.lbl_Include, 0)
		Me.Controls.SetChildIndex(Me.lbl_Exclude, 0)
		Me.Controls.SetChildIndex(Me.txt_Name, 0)
		Me.Controls.SetChildIndex(Me.Chk_Include, 0)
		Me.Controls.SetChildIndex(Me.Chk_Exclude, 0)
		Me.Controls.SetChildIndex(Me.Chk_Tracking, 0)
		Me.ResumeLayout(False)

	End Sub
#End Region

End Class
