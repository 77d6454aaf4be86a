<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCertificates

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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Label101 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Grd As GridExtensions.MyGridControl
    Public WithEvents txtCertificateNo As System.Windows.Forms.TextBox
    Public WithEvents txtCertificateIssueDate As System.Windows.Forms.TextBox
    Public WithEvents txtDesignation As System.Windows.Forms.TextBox
    Public WithEvents txtName As System.Windows.Forms.TextBox
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCertificates))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Label101 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.Grd = New GridExtensions.MyGridControl
		Me.txtCertificateNo = New System.Windows.Forms.TextBox
		Me.txtCertificateIssueDate = New System.Windows.Forms.TextBox
		Me.txtDesignation = New System.Windows.Forms.TextBox
		Me.txtName = New System.Windows.Forms.TextBox
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.Panel1.SuspendLayout()
		CType(Me.Label101, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.ClientSize = New System.Drawing.Size(584, 359)
		Me.Text = "Certificate No. and Issue Date"
		Me.ToolTip1.Active = True
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel1.BackColor = System.Drawing.SystemColors.Control
		Me.Panel1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Panel1.Size = New System.Drawing.Size(584, 359)
		Me.Panel1.Location = New System.Drawing.Point(0, 0)
		Me.Panel1.TabIndex = 0
		Me.Panel1.Name = "Panel1"
		Me.Grd.Size = New System.Drawing.Size(570, 290)
		Me.Grd.Location = New System.Drawing.Point(8, 65)
		Me.Grd.TabIndex = 9
		Me.Grd.Name = "Grd"
		Me.txtCertificateNo.AutoSize = False
		Me.txtCertificateNo.Size = New System.Drawing.Size(197, 19)
		Me.txtCertificateNo.Location = New System.Drawing.Point(377, 2)
		Me.txtCertificateNo.MaxLength = 30
		Me.txtCertificateNo.TabIndex = 4
		Me.txtCertificateNo.AcceptsReturn = True
		Me.txtCertificateNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtCertificateNo.BackColor = System.Drawing.SystemColors.Window
		Me.txtCertificateNo.CausesValidation = True
		Me.txtCertificateNo.Enabled = True
		Me.txtCertificateNo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCertificateNo.HideSelection = True
		Me.txtCertificateNo.ReadOnly = False
		Me.txtCertificateNo.Maxlength = 0
		Me.txtCertificateNo.MultiLine = False
		Me.txtCertificateNo.Name = "txtCertificateNo"
		Me.txtCertificateNo.TabStop = True
		Me.txtCertificateNo.Visible = True
		Me.txtCertificateIssueDate.AutoSize = False
		Me.txtCertificateIssueDate.Size = New System.Drawing.Size(85, 19)
		Me.txtCertificateIssueDate.Location = New System.Drawing.Point(153, 0)
		Me.txtCertificateIssueDate.MaxLength = 30
		Me.txtCertificateIssueDate.TabIndex = 0
		Me.txtCertificateIssueDate.AcceptsReturn = True
		Me.txtCertificateIssueDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtCertificateIssueDate.BackColor = System.Drawing.SystemColors.Window
		Me.txtCertificateIssueDate.CausesValidation = True
		Me.txtCertificateIssueDate.Enabled = True
		Me.txtCertificateIssueDate.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCertificateIssueDate.HideSelection = True
		Me.txtCertificateIssueDate.ReadOnly = False
		Me.txtCertificateIssueDate.Maxlength = 0
		Me.txtCertificateIssueDate.MultiLine = False
		Me.txtCertificateIssueDate.Name = "txtCertificateIssueDate"
		Me.txtCertificateIssueDate.TabStop = True
		Me.txtCertificateIssueDate.Visible = True
		Me.txtDesignation.AutoSize = False
		Me.txtDesignation.Size = New System.Drawing.Size(85, 19)
		Me.txtDesignation.Location = New System.Drawing.Point(153, 42)
		Me.txtDesignation.MaxLength = 30
		Me.txtDesignation.TabIndex = 3
		Me.txtDesignation.AcceptsReturn = True
		Me.txtDesignation.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtDesignation.BackColor = System.Drawing.SystemColors.Window
		Me.txtDesignation.CausesValidation = True
		Me.txtDesignation.Enabled = True
		Me.txtDesignation.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDesignation.HideSelection = True
		Me.txtDesignation.ReadOnly = False
		Me.txtDesignation.Maxlength = 0
		Me.txtDesignation.MultiLine = False
		Me.txtDesignation.Name = "txtDesignation"
		Me.txtDesignation.TabStop = True
		Me.txtDesignation.Visible = True
		Me.txtName.AutoSize = False
		Me.txtName.Size = New System.Drawing.Size(85, 19)
		Me.txtName.Location = New System.Drawing.Point(153, 21)
		Me.txtName.MaxLength = 30
		Me.txtName.TabIndex = 2
		Me.txtName.AcceptsReturn = True
		Me.txtName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtName.BackColor = System.Drawing.SystemColors.Window
		Me.txtName.CausesValidation = True
		Me.txtName.Enabled = True
		Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtName.HideSelection = True
		Me.txtName.ReadOnly = False
		Me.txtName.Maxlength = 0
		Me.txtName.MultiLine = False
		Me.txtName.Name = "txtName"
		Me.txtName.TabStop = True
		Me.txtName.Visible = True
		Me._Label1_3.Text = "Designation :"
		Me._Label1_3.Size = New System.Drawing.Size(96, 15)
		Me._Label1_3.Location = New System.Drawing.Point(5, 42)
		Me._Label1_3.TabIndex = 13
		Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Label1_3.BackColor = System.Drawing.Color.Yellow
		Me._Label1_3.Enabled = True
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.UseMnemonic = True
		Me._Label1_3.Visible = True
		Me._Label1_3.AutoSize = False
		Me._Label1_3.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_2.Text = "Signing Person :"
		Me._Label1_2.Size = New System.Drawing.Size(96, 15)
		Me._Label1_2.Location = New System.Drawing.Point(51, 21)
		Me._Label1_2.TabIndex = 12
		Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Label1_2.BackColor = System.Drawing.Color.Yellow
		Me._Label1_2.Enabled = True
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.UseMnemonic = True
		Me._Label1_2.Visible = True
		Me._Label1_2.AutoSize = False
		Me._Label1_2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_1.Text = "Certificate Issue Date:"
		Me._Label1_1.Size = New System.Drawing.Size(144, 15)
		Me._Label1_1.Location = New System.Drawing.Point(3, 3)
		Me._Label1_1.TabIndex = 11
		Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Label1_1.BackColor = System.Drawing.Color.Yellow
		Me._Label1_1.Enabled = True
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.UseMnemonic = True
		Me._Label1_1.Visible = True
		Me._Label1_1.AutoSize = False
		Me._Label1_1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_0.Text = "Certificate No :"
		Me._Label1_0.Size = New System.Drawing.Size(104, 15)
		Me._Label1_0.Location = New System.Drawing.Point(273, 4)
		Me._Label1_0.TabIndex = 10
		Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._Label1_0.BackColor = System.Drawing.Color.Yellow
		Me._Label1_0.Enabled = True
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.UseMnemonic = True
		Me._Label1_0.Visible = True
		Me._Label1_0.AutoSize = False
		Me._Label1_0.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Label1_0.Name = "_Label1_0"
		Me.Controls.Add(Panel1)
		Me.Panel1.Controls.Add(Grd)
		Me.Panel1.Controls.Add(txtCertificateNo)
		Me.Panel1.Controls.Add(txtCertificateIssueDate)
		Me.Panel1.Controls.Add(txtDesignation)
		Me.Panel1.Controls.Add(txtName)
		Me.Panel1.Controls.Add(_Label1_3)
		Me.Panel1.Controls.Add(_Label1_2)
		Me.Panel1.Controls.Add(_Label1_1)
		Me.Panel1.Controls.Add(_Label1_0)
		Me.Panel1.ResumeLayout(False)
		Me.Label101.SetIndex(_Label1_3, CType(3, Short))
		Me.Label101.SetIndex(_Label1_2, CType(2, Short))
		Me.Label101.SetIndex(_Label1_1, CType(1, Short))
		Me.Label101.SetIndex(_Label1_0, CType(0, Short))
		CType(Me.Label101, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
