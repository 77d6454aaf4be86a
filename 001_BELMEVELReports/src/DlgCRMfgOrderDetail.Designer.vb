Partial Public Class DlgCRMfgOrderDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If

        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Private WithEvents chkPercent As Landevel.UI.XpCheckBox
    Private WithEvents chkVariances As Landevel.UI.XpCheckBox
    Private WithEvents ComboBox1 As Landevel.UI.XpComboBox
    Friend WithEvents lbOrder As System.Windows.Forms.Label
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DlgCRMfgOrderDetail))
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.chkPercent = New Landevel.UI.XpCheckBox
        Me.chkVariances = New Landevel.UI.XpCheckBox
        Me.ComboBox1 = New Landevel.UI.XpComboBox
        Me.lbOrder = New System.Windows.Forms.Label
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPageExt1
        '
        Me.TabPageExt1.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.TabPageExt1.Location = New System.Drawing.Point(0, 0)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(0, 0)
        Me.TabPageExt1.TabIndex = 293
        '
        'chkPercent
        '
        Me.chkPercent.Location = New System.Drawing.Point(328, 54)
        Me.chkPercent.Name = "chkPercent"
        Me.chkPercent.Size = New System.Drawing.Size(152, 24)
        Me.chkPercent.TabIndex = 411
        Me.chkPercent.Text = "Variance Percent"
        Me.chkPercent.Visible = False
        '
        'chkVariances
        '
        Me.chkVariances.LongText = ""
        Me.chkVariances.Location = New System.Drawing.Point(112, 54)
        Me.chkVariances.Name = "chkVariances"
        Me.chkVariances.Size = New System.Drawing.Size(176, 24)
        Me.chkVariances.TabIndex = 410
        Me.chkVariances.Text = "Show Variances"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(98, 19)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(225, 21)
        Me.ComboBox1.TabIndex = 412
        '
        'lbOrder
        '
        Me.lbOrder.Location = New System.Drawing.Point(6, 16)
        Me.lbOrder.Name = "lbOrder"
        Me.lbOrder.Size = New System.Drawing.Size(92, 24)
        Me.lbOrder.TabIndex = 414
        Me.lbOrder.Text = "Order Number"
        Me.lbOrder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControlExt2
        '
        Me.TabControlExt2.Location = New System.Drawing.Point(0, 0)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.Size = New System.Drawing.Size(0, 0)
        Me.TabControlExt2.TabIndex = 0
        '
        'DlgCRMfgOrderDetail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(544, 271)
        Me.Controls.Add(Me.lbOrder)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.chkPercent)
        Me.Controls.Add(Me.chkVariances)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgCRMfgOrderDetail"
        Me.Text = "Customize Rolled Manufacturing Order Detail"
        Me.Controls.SetChildIndex(Me.chkVariances, 0)
        Me.Controls.SetChildIndex(Me.chkPercent, 0)
        Me.Controls.SetChildIndex(Me.ComboBox1, 0)
        Me.Controls.SetChildIndex(Me.lbOrder, 0)
        Me.TabPageExt1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
