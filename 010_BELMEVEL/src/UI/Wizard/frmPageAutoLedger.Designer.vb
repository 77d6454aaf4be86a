Namespace UI.Wizard
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPageAutoLedger
    Inherits BELMEVEL.UI.Wizard.BaseSAPage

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPageAutoLedger))
        Me.CheckBoxImage = New System.Windows.Forms.ImageList
        Me.tlAccounts = New DevExpress.XtraTreeList.TreeList
        Me.cmdGenerate = New DevExpress.XtraEditors.SimpleButton
        Me.pnlMain = New DevExpress.XtraEditors.PanelControl
        Me.pbStatus = New DevExpress.XtraEditors.ProgressBarControl
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.tlAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.pbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBoxImage
        '
        Me.CheckBoxImage.ImageSize = New System.Drawing.Size(13, 13)
        Me.CheckBoxImage.ImageStream = CType(resources.GetObject("CheckBoxImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.CheckBoxImage.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'tlAccounts
        '
        Me.tlAccounts.Appearance.SelectedForeColor = System.Drawing.SystemColors.HotTrack
        Me.tlAccounts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlAccounts.KeyFieldName = "Account_no"
        Me.tlAccounts.Location = New System.Drawing.Point(0, 40)
        Me.tlAccounts.Name = "tlAccounts"
        Me.tlAccounts.OptionsBehavior.Editable = False
        Me.tlAccounts.OptionsBehavior.PopulateServiceColumns = True
        Me.tlAccounts.OptionsBehavior.ResizeNodes = False
        Me.tlAccounts.OptionsPrint.PrintTreeButtons = False
        Me.tlAccounts.OptionsView.ShowCheckBoxes = True
        Me.tlAccounts.ParentFieldName = "ParentCode"
        Me.tlAccounts.SelectImageList = Me.CheckBoxImage
        Me.tlAccounts.Size = New System.Drawing.Size(439, 224)
        Me.tlAccounts.TabIndex = 16
        '
        'cmdGenerate
        '
        Me.cmdGenerate.Location = New System.Drawing.Point(356, 8)
        Me.cmdGenerate.Name = "cmdGenerate"
        Me.cmdGenerate.Size = New System.Drawing.Size(75, 24)
        Me.cmdGenerate.TabIndex = 17
        Me.cmdGenerate.Text = "Generate"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.pbStatus)
        Me.pnlMain.Controls.Add(Me.cmdGenerate)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlMain.Location = New System.Drawing.Point(0, 264)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(439, 40)
        Me.pnlMain.TabIndex = 18
        '
        'pbStatus
        '
        Me.pbStatus.Location = New System.Drawing.Point(8, 8)
        Me.pbStatus.Name = "pbStatus"
        Me.pbStatus.Properties.Appearance.BorderColor = System.Drawing.Color.RoyalBlue
        Me.pbStatus.Properties.ShowTitle = True
        Me.pbStatus.Size = New System.Drawing.Size(336, 24)
        Me.pbStatus.TabIndex = 18
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Money Twins"
        '
        'frmPageAutoLedger
        '
        Me.Controls.Add(Me.tlAccounts)
        Me.Controls.Add(Me.pnlMain)
        Me.Name = "frmPageAutoLedger"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.tlAccounts, 0)
        CType(Me.tlAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.pbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents CheckBoxImage As System.Windows.Forms.ImageList
    Friend WithEvents tlAccounts As DevExpress.XtraTreeList.TreeList
    Friend WithEvents cmdGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbStatus As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel

End Class
End Namespace
