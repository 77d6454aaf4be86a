Partial Class DlgCRMfgJrnComparision
    Inherits BaseDlgReportCustomize

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Private WithEvents chkPercent As Landevel.UI.XpCheckBox
    Private WithEvents chkVariances As Landevel.UI.XpCheckBox
    Public WithEvents cmbMfgJrnlNo1 As Landevel.UI.XpComboBox
    Friend WithEvents lbOrder As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents cmbMfgJrnlNo2 As Landevel.UI.XpComboBox
    Friend WithEvents lblItemName As System.Windows.Forms.Label
    Public WithEvents cmbItemName As Landevel.UI.XpComboBox
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DlgCRMfgJrnComparision))
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.chkPercent = New Landevel.UI.XpCheckBox
        Me.chkVariances = New Landevel.UI.XpCheckBox
        Me.cmbMfgJrnlNo1 = New Landevel.UI.XpComboBox
        Me.lbOrder = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbMfgJrnlNo2 = New Landevel.UI.XpComboBox
        Me.lblItemName = New System.Windows.Forms.Label
        Me.cmbItemName = New Landevel.UI.XpComboBox
        Me.TabPageExt1.SuspendLayout()
        Me.TabControlExt2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPageExt1
        '
        Me.TabPageExt1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 20)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(620, 194)
        Me.TabPageExt1.TabIndex = 20
        Me.TabPageExt1.Text = "Information"
        '
        'TabControlExt2
        '
        Me.TabControlExt2.BeforeTouchSize = New System.Drawing.Size(620, 194)
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Location = New System.Drawing.Point(0, 0)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.Office2007ScrollButtons = False
        Me.TabControlExt2.Office2010ColorScheme = Syncfusion.Windows.Forms.Tools.Office2010ColorScheme.Black
        Me.TabControlExt2.SelectedIndex = 0
        Me.TabControlExt2.ShowFocusRectangle = False
        Me.TabControlExt2.Size = New System.Drawing.Size(622, 215)
        Me.TabControlExt2.TabIndex = 1
        '
        'chkPercent
        '
        Me.chkPercent.AutoSize = True
        Me.chkPercent.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.chkPercent.Checked = True
        Me.chkPercent.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPercent.Location = New System.Drawing.Point(373, 74)
        Me.chkPercent.Name = "chkPercent"
        Me.chkPercent.Size = New System.Drawing.Size(113, 17)
        Me.chkPercent.TabIndex = 13
        Me.chkPercent.Text = "Show Percent %"
        Me.chkPercent.UseVisualStyleBackColor = False
        '
        'chkVariances
        '
        Me.chkVariances.AutoSize = True
        Me.chkVariances.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.chkVariances.Location = New System.Drawing.Point(16, 74)
        Me.chkVariances.Name = "chkVariances"
        Me.chkVariances.Size = New System.Drawing.Size(103, 17)
        Me.chkVariances.TabIndex = 12
        Me.chkVariances.Text = "Show Variance"
        Me.chkVariances.UseVisualStyleBackColor = False
        '
        'cmbMfgJrnlNo1
        '
        Me.cmbMfgJrnlNo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cmbMfgJrnlNo1.BoundColumn = ""
        Me.cmbMfgJrnlNo1.Component = Nothing
        Me.cmbMfgJrnlNo1.DataFilter = ""
        Me.cmbMfgJrnlNo1.DeepSearch = True
        Me.cmbMfgJrnlNo1.Location = New System.Drawing.Point(137, 128)
        Me.cmbMfgJrnlNo1.Name = "cmbMfgJrnlNo1"
        Me.cmbMfgJrnlNo1.Required = False
        Me.cmbMfgJrnlNo1.RowSourceColumn = "((Vouchers.PersonName)+('-')) & Vouchers.Reference"
        Me.cmbMfgJrnlNo1.Size = New System.Drawing.Size(152, 21)
        Me.cmbMfgJrnlNo1.TabIndex = 11
        '
        'lbOrder
        '
        Me.lbOrder.AutoSize = True
        Me.lbOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.lbOrder.Location = New System.Drawing.Point(16, 128)
        Me.lbOrder.Name = "lbOrder"
        Me.lbOrder.Size = New System.Drawing.Size(109, 13)
        Me.lbOrder.TabIndex = 10
        Me.lbOrder.Text = "Manufacturing Jrnl No."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(373, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "With"
        '
        'cmbMfgJrnlNo2
        '
        Me.cmbMfgJrnlNo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cmbMfgJrnlNo2.BoundColumn = ""
        Me.cmbMfgJrnlNo2.Component = Nothing
        Me.cmbMfgJrnlNo2.DataFilter = ""
        Me.cmbMfgJrnlNo2.DeepSearch = True
        Me.cmbMfgJrnlNo2.Location = New System.Drawing.Point(449, 128)
        Me.cmbMfgJrnlNo2.Name = "cmbMfgJrnlNo2"
        Me.cmbMfgJrnlNo2.Required = False
        Me.cmbMfgJrnlNo2.RowSourceColumn = "((Vouchers.PersonName)+('-')) & Vouchers.Reference"
        Me.cmbMfgJrnlNo2.Size = New System.Drawing.Size(152, 21)
        Me.cmbMfgJrnlNo2.TabIndex = 15
        '
        'lblItemName
        '
        Me.lblItemName.AutoSize = True
        Me.lblItemName.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.lblItemName.Location = New System.Drawing.Point(16, 182)
        Me.lblItemName.Name = "lblItemName"
        Me.lblItemName.Size = New System.Drawing.Size(60, 13)
        Me.lblItemName.TabIndex = 18
        Me.lblItemName.Text = "Item Name:"
        '
        'cmbItemName
        '
        Me.cmbItemName.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cmbItemName.BoundColumn = ""
        Me.cmbItemName.Component = Nothing
        Me.cmbItemName.DataFilter = ""
        Me.cmbItemName.DeepSearch = True
        Me.cmbItemName.Location = New System.Drawing.Point(137, 182)
        Me.cmbItemName.Name = "cmbItemName"
        Me.cmbItemName.Required = False
        Me.cmbItemName.RowSourceColumn = "Items.ItemName"
        Me.cmbItemName.Size = New System.Drawing.Size(152, 21)
        Me.cmbItemName.TabIndex = 19
        '
        'DlgCRMfgJrnComparision
        '
        Me.ClientSize = New System.Drawing.Size(704, 372)
        Me.Controls.Add(Me.lblItemName)
        Me.Controls.Add(Me.cmbItemName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbMfgJrnlNo2)
        Me.Controls.Add(Me.cmbMfgJrnlNo1)
        Me.Controls.Add(Me.lbOrder)
        Me.Controls.Add(Me.chkVariances)
        Me.Controls.Add(Me.chkPercent)
        Me.Name = "DlgCRMfgJrnComparision"
        Me.Controls.SetChildIndex(Me.chkPercent, 0)
        Me.Controls.SetChildIndex(Me.chkVariances, 0)
        Me.Controls.SetChildIndex(Me.lbOrder, 0)
        Me.Controls.SetChildIndex(Me.cmbMfgJrnlNo1, 0)
        Me.Controls.SetChildIndex(Me.cmbMfgJrnlNo2, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.cmbItemName, 0)
        Me.Controls.SetChildIndex(Me.lblItemName, 0)
        Me.TabPageExt1.ResumeLayout(False)
        Me.TabControlExt2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
