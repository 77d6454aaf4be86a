Namespace UI.Wizard
Partial Class frmPageSecurity
    Inherits BELMEVEL.UI.Wizard.BaseSAPage

    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPageSecurity))
        Me.Label3 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Appearance.Options.UseTextOptions = True
        Me.Label3.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Do you want to protect this company with a password (security)?"
        '
        'PanelControl1
        '
        Me.PanelControl1.LookAndFeel.SkinName = "Office 2003"
        Me.PanelControl1.Size = New System.Drawing.Size(128, 328)
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Image = CType(resources.GetObject("LabelControl1.Appearance.Image"), System.Drawing.Image)
        Me.LabelControl1.Appearance.Options.UseImage = True
        Me.LabelControl1.Location = New System.Drawing.Point(16, 72)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(82, 16)
        Me.LabelControl1.TabIndex = 0
        '
        'RadioGroup1
        '
        Me.RadioGroup1.EditValue = "N"
        Me.RadioGroup1.Location = New System.Drawing.Point(16, 40)
        Me.RadioGroup1.Name = "RadioGroup1"
        '
        'RadioGroup1.Properties
        '
        Me.RadioGroup1.Properties.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Y", "Yes"), New DevExpress.XtraEditors.Controls.RadioGroupItem("N", "No")})
        Me.RadioGroup1.Size = New System.Drawing.Size(112, 120)
        Me.RadioGroup1.TabIndex = 13
        '
        'frmPageSecurity
        '
        Me.Controls.Add(Me.RadioGroup1)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.Label3)
        Me.Name = "frmPageSecurity"
        Me.Controls.SetChildIndex(Me.LabelControl1, 0)
        Me.Controls.SetChildIndex(Me.RadioGroup1, 0)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup

End Class
End Namespace
