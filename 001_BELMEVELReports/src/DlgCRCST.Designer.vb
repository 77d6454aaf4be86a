<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCRCST
    Inherits BELMEVEL.Reports.BaseDlgReportCustomize

#Region " Windows Form Designer generated code "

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

    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Public WithEvents chkAll As Landevel.UI.XpCheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboFormType As BELMEVEL.UI.Controls.AutoCompleteCombo
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.chkAll = New Landevel.UI.XpCheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboFormType = New BELMEVEL.UI.Controls.AutoCompleteCombo
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Location = New System.Drawing.Point(8, 144)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.Size = New System.Drawing.Size(370, 300)
        Me.TabControlExt2.TabIndex = 27
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.chkAll)
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 25)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(368, 274)
        Me.TabPageExt1.TabIndex = 11
        Me.TabPageExt1.Text = "View Option"
        '
        'chkAll
        '
        Me.chkAll.BackColor = System.Drawing.Color.Transparent
        Me.chkAll.ButtonMode = True
        Me.chkAll.Location = New System.Drawing.Point(84, 21)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.ShowText = ""
        Me.chkAll.Size = New System.Drawing.Size(184, 16)
        Me.chkAll.TabIndex = 29
        Me.chkAll.Text = "All"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(23, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 23)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Form Type"
        '
        'cboFormType
        '
        Me.cboFormType.Location = New System.Drawing.Point(118, 98)
        Me.cboFormType.Name = "cboFormType"
        Me.cboFormType.Size = New System.Drawing.Size(192, 21)
        Me.cboFormType.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.cboFormType.TabIndex = 30
        '
        'DlgCRCST
        '
        Me.ClientSize = New System.Drawing.Size(386, 120)
        Me.Controls.Add(Me.cboFormType)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "DlgCRCST"
        Me.Text = "Form Customize"
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.TabControlExt2, 0)
        Me.Controls.SetChildIndex(Me.cboFormType, 0)
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageExt1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
