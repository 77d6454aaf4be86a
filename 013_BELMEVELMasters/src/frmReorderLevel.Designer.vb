Partial Class frmReorderLevel

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private WithEvents lbl_AccountPeriod As System.Windows.Forms.Label
    Private WithEvents lbl_UnderGroup As System.Windows.Forms.Label
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents lbl_NameOfItem As System.Windows.Forms.Label
    Friend WithEvents lblItemCount As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnDeleteGrid As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblItemCount = New System.Windows.Forms.Label
        Me.lbl_NameOfItem = New System.Windows.Forms.Label
        Me.lbl_UnderGroup = New System.Windows.Forms.Label
        Me.lbl_AccountPeriod = New System.Windows.Forms.Label
        Me.grd = New GridExtensions.DataEntryGrid
        Me.btnDeleteGrid = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnDeleteGrid)
        Me.Panel1.Controls.Add(Me.lblItemCount)
        Me.Panel1.Controls.Add(Me.lbl_NameOfItem)
        Me.Panel1.Controls.Add(Me.lbl_UnderGroup)
        Me.Panel1.Controls.Add(Me.lbl_AccountPeriod)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(774, 24)
        Me.Panel1.TabIndex = 2
        '
        'btnDeleteGrid
        '
        Me.btnDeleteGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteGrid.Location = New System.Drawing.Point(695, 0)
        Me.btnDeleteGrid.Name = "btnDeleteGrid"
        Me.btnDeleteGrid.Size = New System.Drawing.Size(75, 20)
        Me.btnDeleteGrid.TabIndex = 3
        Me.btnDeleteGrid.Text = "&Delete"
        '
        'lblItemCount
        '
        Me.lblItemCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItemCount.ForeColor = System.Drawing.Color.Black
        Me.lblItemCount.Location = New System.Drawing.Point(215, 2)
        Me.lblItemCount.Name = "lblItemCount"
        Me.lblItemCount.Size = New System.Drawing.Size(400, 17)
        Me.lblItemCount.TabIndex = 2
        Me.lblItemCount.Text = "lblItemCount"
        Me.lblItemCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblItemCount.Visible = False
        '
        'lbl_NameOfItem
        '
        Me.lbl_NameOfItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NameOfItem.ForeColor = System.Drawing.Color.Black
        Me.lbl_NameOfItem.Location = New System.Drawing.Point(5, 0)
        Me.lbl_NameOfItem.Name = "lbl_NameOfItem"
        Me.lbl_NameOfItem.Size = New System.Drawing.Size(768, 18)
        Me.lbl_NameOfItem.TabIndex = 1
        Me.lbl_NameOfItem.Text = "lbl_NameOfItem"
        Me.lbl_NameOfItem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_UnderGroup
        '
        Me.lbl_UnderGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UnderGroup.ForeColor = System.Drawing.Color.Black
        Me.lbl_UnderGroup.Location = New System.Drawing.Point(4, 112)
        Me.lbl_UnderGroup.Name = "_lbl_UnderGroup"
        Me.lbl_UnderGroup.Size = New System.Drawing.Size(390, 17)
        Me.lbl_UnderGroup.TabIndex = 0
        Me.lbl_UnderGroup.Text = "Under Group"
        Me.lbl_UnderGroup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_AccountPeriod
        '
        Me.lbl_AccountPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AccountPeriod.ForeColor = System.Drawing.Color.Black
        Me.lbl_AccountPeriod.Location = New System.Drawing.Point(383, 0)
        Me.lbl_AccountPeriod.Name = "_lbl_AccountPeriod"
        Me.lbl_AccountPeriod.Size = New System.Drawing.Size(390, 17)
        Me.lbl_AccountPeriod.TabIndex = 0
        Me.lbl_AccountPeriod.Text = "Account Period"
        Me.lbl_AccountPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_AccountPeriod.Visible = False
        '
        'grd
        '
        Me.grd.AddNewEnabled = True
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.LicenseCode = Nothing
        Me.grd.Location = New System.Drawing.Point(0, 24)
        Me.grd.Name = "grd"
        Me.grd.ShowItemDescription = True
        Me.grd.Size = New System.Drawing.Size(774, 430)
        Me.grd.TabIndex = 12
        '
        'frmReorderLevel
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(774, 454)
        Me.pnlOuterSub.Controls.Add(Me.grd)
        Me.pnlOuterSub.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "frmReorderLevel"
        Me.ShowProgress = False
        Me.ShowSplash = False
        Me.Tag = "ReOrderLevel"
        Me.Text = "Reorder Level"
        Me.Panel1.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
