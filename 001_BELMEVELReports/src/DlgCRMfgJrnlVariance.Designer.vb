Partial Class DlgCRMfgJrnlVariance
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
    Private WithEvents chkVariances As Landevel.UI.XpCheckBox
    Public WithEvents cmbMfgJrnlNo As Landevel.UI.XpComboBox
    Friend WithEvents lbOrder As System.Windows.Forms.Label
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DlgCRMfgJrnlVariance))
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.chkVariances = New Landevel.UI.XpCheckBox
        Me.cmbMfgJrnlNo = New Landevel.UI.XpComboBox
        Me.lbOrder = New System.Windows.Forms.Label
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
        'cmbMfgJrnlNo
        '
        Me.cmbMfgJrnlNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cmbMfgJrnlNo.BoundColumn = ""
        Me.cmbMfgJrnlNo.Component = Nothing
        Me.cmbMfgJrnlNo.DataFilter = ""
        Me.cmbMfgJrnlNo.DeepSearch = True
        Me.cmbMfgJrnlNo.Location = New System.Drawing.Point(137, 128)
        Me.cmbMfgJrnlNo.Name = "cmbMfgJrnlNo"
        Me.cmbMfgJrnlNo.Required = False
        Me.cmbMfgJrnlNo.RowSourceColumn = "((Vouchers.PersonName)+('-')) & Vouchers.Reference"
        Me.cmbMfgJrnlNo.Size = New System.Drawing.Size(152, 21)
        Me.cmbMfgJrnlNo.TabIndex = 11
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
        'DlgCRMfgJrnVariance
        '
        Me.ClientSize = New System.Drawing.Size(704, 372)
        Me.Controls.Add(Me.cmbMfgJrnlNo)
        Me.Controls.Add(Me.lbOrder)
        Me.Controls.Add(Me.chkVariances)
        Me.Name = "DlgCRMfgJrnVariance"
        Me.Controls.SetChildIndex(Me.chkVariances, 0)
        Me.Controls.SetChildIndex(Me.lbOrder, 0)
        Me.Controls.SetChildIndex(Me.cmbMfgJrnlNo, 0)
        Me.TabPageExt1.ResumeLayout(False)
        Me.TabControlExt2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
