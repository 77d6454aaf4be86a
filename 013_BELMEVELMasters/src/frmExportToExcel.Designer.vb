<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportToExcel
    Inherits DevExpress.XtraEditors.XtraForm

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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbEntity = New Landevel.UI.XpComboBox2
        Me.btnExport = New Landevel.UI.XpButton2
        Me.btnClose = New Landevel.UI.XpButton2
        Me.txtPath = New Landevel.UI.XpTextBox2
        Me.btnBrowse = New Landevel.UI.XpButton2
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 20)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Select a list"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 20)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Export Path"
        '
        'cmbEntity
        '
        Me.cmbEntity.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cmbEntity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbEntity.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.cmbEntity.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbEntity.Image = Nothing
        Me.cmbEntity.ItemHeight = 14
        Me.cmbEntity.Location = New System.Drawing.Point(120, 16)
        Me.cmbEntity.Name = "cmbEntity"
        Me.cmbEntity.Size = New System.Drawing.Size(361, 22)
        Me.cmbEntity.TabIndex = 0
        Me.cmbEntity.Text = "--Select--"
        Me.cmbEntity.TextColor = System.Drawing.Color.Black
        '
        'btnExport
        '
        Me.btnExport.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnExport.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.btnExport.Image = Nothing
        Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnExport.Location = New System.Drawing.Point(104, 81)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.OnHoverBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnExport.OnHoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.btnExport.OnHoverTextColor = System.Drawing.Color.Red
        Me.btnExport.OnPressedColor = System.Drawing.Color.Black
        Me.btnExport.Size = New System.Drawing.Size(110, 25)
        Me.btnExport.TabIndex = 2
        Me.btnExport.Text = "Export"
        Me.btnExport.TextColor = System.Drawing.Color.Black
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnClose.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.btnClose.Image = Nothing
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClose.Location = New System.Drawing.Point(231, 81)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.OnHoverBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnClose.OnHoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.btnClose.OnHoverTextColor = System.Drawing.Color.Red
        Me.btnClose.OnPressedColor = System.Drawing.Color.Black
        Me.btnClose.Size = New System.Drawing.Size(110, 25)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "&Close"
        Me.btnClose.TextColor = System.Drawing.Color.Black
        '
        'txtPath
        '
        Me.txtPath.AllowSpace = True
        Me.txtPath.AssociatedLabel = Nothing
        Me.txtPath.BackColor = System.Drawing.Color.White
        Me.txtPath.Location = New System.Drawing.Point(120, 49)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.OnFocusBackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtPath.Size = New System.Drawing.Size(303, 21)
        Me.txtPath.TabIndex = 0
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnBrowse.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.btnBrowse.Image = Nothing
        Me.btnBrowse.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnBrowse.Location = New System.Drawing.Point(423, 48)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.OnHoverBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnBrowse.OnHoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.btnBrowse.OnHoverTextColor = System.Drawing.Color.Red
        Me.btnBrowse.OnPressedColor = System.Drawing.Color.Black
        Me.btnBrowse.Size = New System.Drawing.Size(58, 24)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.TextColor = System.Drawing.Color.Black
        '
        'frmExportToExcel
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(492, 112)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.txtPath)
        Me.Controls.Add(Me.cmbEntity)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.MaximizeBox = False
        Me.Name = "frmExportToExcel"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Export"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbEntity As Landevel.UI.XpComboBox2
    Friend WithEvents btnExport As Landevel.UI.XpButton2
    Friend WithEvents btnClose As Landevel.UI.XpButton2
    Friend WithEvents txtPath As Landevel.UI.XpTextBox2
    Friend WithEvents btnBrowse As Landevel.UI.XpButton2
End Class
