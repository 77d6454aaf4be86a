<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportFromExcel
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
        Me.btnImport = New Landevel.UI.XpButton2
        Me.btnClose = New Landevel.UI.XpButton2
        Me.pBar = New DevExpress.XtraEditors.ProgressBarControl
        Me.txtPath = New Landevel.UI.XpTextBox2
        Me.btnBrowse = New Landevel.UI.XpButton2
        Me.lblRecords = New System.Windows.Forms.Label
        CType(Me.pBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(22, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select a list"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(22, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Select File"
        '
        'cmbEntity
        '
        Me.cmbEntity.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cmbEntity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbEntity.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.cmbEntity.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbEntity.Image = Nothing
        Me.cmbEntity.ItemHeight = 14
        Me.cmbEntity.Location = New System.Drawing.Point(107, 17)
        Me.cmbEntity.Name = "cmbEntity"
        Me.cmbEntity.Size = New System.Drawing.Size(337, 22)
        Me.cmbEntity.TabIndex = 0
        Me.cmbEntity.Text = "--Select--"
        Me.cmbEntity.TextColor = System.Drawing.Color.Black
        '
        'btnImport
        '
        Me.btnImport.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnImport.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.btnImport.Image = Nothing
        Me.btnImport.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImport.Location = New System.Drawing.Point(104, 113)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.OnHoverBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnImport.OnHoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.btnImport.OnHoverTextColor = System.Drawing.Color.Red
        Me.btnImport.OnPressedColor = System.Drawing.Color.Black
        Me.btnImport.Size = New System.Drawing.Size(104, 23)
        Me.btnImport.TabIndex = 2
        Me.btnImport.Text = "Import"
        Me.btnImport.TextColor = System.Drawing.Color.Black
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnClose.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.btnClose.Image = Nothing
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClose.Location = New System.Drawing.Point(230, 113)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.OnHoverBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnClose.OnHoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.btnClose.OnHoverTextColor = System.Drawing.Color.Red
        Me.btnClose.OnPressedColor = System.Drawing.Color.Black
        Me.btnClose.Size = New System.Drawing.Size(112, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Tag = ""
        Me.btnClose.Text = "&Close"
        Me.btnClose.TextColor = System.Drawing.Color.Black
        '
        'pBar
        '
        Me.pBar.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.pBar.Location = New System.Drawing.Point(104, 83)
        Me.pBar.Name = "pBar"
        '
        '
        '
        Me.pBar.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(107, Byte), Integer))
        Me.pBar.Properties.Appearance.Options.UseForeColor = True
        Me.pBar.Size = New System.Drawing.Size(244, 18)
        Me.pBar.TabIndex = 12
        '
        'txtPath
        '
        Me.txtPath.AllowSpace = True
        Me.txtPath.AssociatedLabel = Nothing
        Me.txtPath.BackColor = System.Drawing.Color.White
        Me.txtPath.Location = New System.Drawing.Point(107, 54)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.OnFocusBackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtPath.Size = New System.Drawing.Size(308, 25)
        Me.txtPath.TabIndex = 1
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnBrowse.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.btnBrowse.Image = Nothing
        Me.btnBrowse.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnBrowse.Location = New System.Drawing.Point(420, 54)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.OnHoverBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnBrowse.OnHoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.btnBrowse.OnHoverTextColor = System.Drawing.Color.Red
        Me.btnBrowse.OnPressedColor = System.Drawing.Color.Black
        Me.btnBrowse.Size = New System.Drawing.Size(58, 21)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.TextColor = System.Drawing.Color.Black
        '
        'lblRecords
        '
        Me.lblRecords.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRecords.AutoSize = True
        Me.lblRecords.BackColor = System.Drawing.Color.Transparent
        Me.lblRecords.Location = New System.Drawing.Point(22, 84)
        Me.lblRecords.Name = "lblRecords"
        Me.lblRecords.Size = New System.Drawing.Size(84, 13)
        Me.lblRecords.TabIndex = 14
        Me.lblRecords.Text = "Import Progress"
        '
        'frmImportFromExcel
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(482, 147)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblRecords)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.txtPath)
        Me.Controls.Add(Me.pBar)
        Me.Controls.Add(Me.cmbEntity)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.MaximizeBox = False
        Me.Name = "frmImportFromExcel"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Import"
        CType(Me.pBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbEntity As Landevel.UI.XpComboBox2
    Friend WithEvents btnImport As Landevel.UI.XpButton2
    Friend WithEvents btnClose As Landevel.UI.XpButton2
    Friend WithEvents pBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents txtPath As Landevel.UI.XpTextBox2
    Friend WithEvents btnBrowse As Landevel.UI.XpButton2
    Friend WithEvents lblRecords As System.Windows.Forms.Label
End Class
