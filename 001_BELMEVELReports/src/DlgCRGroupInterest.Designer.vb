<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCRGroupInterest
    Inherits BaseDlgReportCustomize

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
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.chkDetailed = New Landevel.UI.XpCheckBox
        Me.chkExpandToAllLevel = New Landevel.UI.XpCheckBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cboSorting = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboAppearence = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboGroupName = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.CausesValidation = False
        '
        'btnOK
        '
        Me.btnOK.CausesValidation = False
        '
        'cmdApply
        '
        Me.cmdApply.CausesValidation = False
        '
        'TabControlExt2
        '
        Me.TabControlExt2.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabControlExt2.Appearance = Syncfusion.Windows.Forms.Tools.TabAppearance.StandardShort
        Me.TabControlExt2.BeforeTouchSize = New System.Drawing.Size(424, 440)
        Me.TabControlExt2.BorderStyle = Syncfusion.Windows.Forms.Tools.TabBorderStyle.Word2002
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Location = New System.Drawing.Point(8, 8)
        Me.TabControlExt2.MeasureBeforeTouchScale = 96.0!
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.ShowFocusRect = True
        Me.TabControlExt2.Size = New System.Drawing.Size(424, 440)
        Me.TabControlExt2.TabGap = 3
        Me.TabControlExt2.TabIndex = 10
        Me.TabControlExt2.TabPanelPadding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.TabControlExt2.ThemesEnabled = False
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.chkDetailed)
        Me.TabPageExt1.Controls.Add(Me.chkExpandToAllLevel)
        Me.TabPageExt1.Controls.Add(Me.Frame1)
        Me.TabPageExt1.Enabled = False
        Me.TabPageExt1.Image = Global.BELMEVEL.Reports.My.Resources.Resources.Check_Reports_Customize_PickList
        Me.TabPageExt1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TabPageExt1.Location = New System.Drawing.Point(137, 1)
        Me.TabPageExt1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TabPageExt1.MinimumSize = New System.Drawing.Size(0, 12)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPageExt1.ShowCloseButton = True
        Me.TabPageExt1.Size = New System.Drawing.Size(286, 438)
        Me.TabPageExt1.TabIndex = 1
        Me.TabPageExt1.Text = "&Group Interest"
        Me.TabPageExt1.ThemesEnabled = True
        '
        'chkDetailed
        '
        Me.chkDetailed.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkDetailed.BackColor = System.Drawing.SystemColors.Control
        Me.chkDetailed.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDetailed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDetailed.Location = New System.Drawing.Point(7, 12)
        Me.chkDetailed.Name = "chkDetailed"
        Me.chkDetailed.Size = New System.Drawing.Size(266, 29)
        Me.chkDetailed.TabIndex = 57
        Me.chkDetailed.Text = "Detailed"
        Me.chkDetailed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkExpandToAllLevel
        '
        Me.chkExpandToAllLevel.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkExpandToAllLevel.BackColor = System.Drawing.SystemColors.Control
        Me.chkExpandToAllLevel.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExpandToAllLevel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExpandToAllLevel.Location = New System.Drawing.Point(7, 50)
        Me.chkExpandToAllLevel.Name = "chkExpandToAllLevel"
        Me.chkExpandToAllLevel.Size = New System.Drawing.Size(266, 29)
        Me.chkExpandToAllLevel.TabIndex = 58
        Me.chkExpandToAllLevel.Text = "Expand to all level"
        Me.chkExpandToAllLevel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.cboSorting)
        Me.Frame1.Controls.Add(Me.cboAppearence)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.cboGroupName)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Location = New System.Drawing.Point(4, 128)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(276, 102)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        '
        'cboSorting
        '
        Me.cboSorting.Location = New System.Drawing.Point(3, 92)
        Me.cboSorting.Name = "cboSorting"
        Me.cboSorting.Size = New System.Drawing.Size(77, 22)
        Me.cboSorting.TabIndex = 52
        '
        'cboAppearence
        '
        Me.cboAppearence.Location = New System.Drawing.Point(3, 40)
        Me.cboAppearence.Name = "cboAppearence"
        Me.cboAppearence.Size = New System.Drawing.Size(77, 22)
        Me.cboAppearence.TabIndex = 51
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(97, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(166, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Appearence"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(97, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(166, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Sorted by"
        '
        'cboGroupName
        '
        Me.cboGroupName.DropDownWidth = 140
        Me.cboGroupName.Location = New System.Drawing.Point(3, 16)
        Me.cboGroupName.Name = "cboGroupName"
        Me.cboGroupName.Size = New System.Drawing.Size(77, 22)
        Me.cboGroupName.TabIndex = 50
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(97, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(166, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Account Group"
        '
        'DlgCRGroupInterest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(440, 504)
        Me.Controls.Add(Me.TabControlExt2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DlgCRGroupInterest"
        Me.Text = "Customize - Group Detail Interest"
        Me.Controls.SetChildIndex(Me.TabControlExt2, 0)
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents chkDetailed As Landevel.UI.XpCheckBox
    Public WithEvents chkExpandToAllLevel As Landevel.UI.XpCheckBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboSorting As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cboAppearence As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboGroupName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents Label4 As System.Windows.Forms.Label
End Class
