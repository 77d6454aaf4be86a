<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSyncLocalData
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblSource = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblDestination = New System.Windows.Forms.Label()
        Me.btnSource = New Landevel.UI.XpButton2()
        Me.btnDestination = New Landevel.UI.XpButton2()
        Me.btnSynchronize = New Landevel.UI.XpButton2()
        Me.btnClose = New Landevel.UI.XpButton2()
        Me.SuspendLayout
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Source:"
        '
        'lblSource
        '
        Me.lblSource.Location = New System.Drawing.Point(56, 8)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(336, 16)
        Me.lblSource.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Destination:"
        '
        'lblDestination
        '
        Me.lblDestination.Location = New System.Drawing.Point(88, 40)
        Me.lblDestination.Name = "lblDestination"
        Me.lblDestination.Size = New System.Drawing.Size(304, 16)
        Me.lblDestination.TabIndex = 3
        '
        'btnSource
        '
        Me.btnSource.Location = New System.Drawing.Point(400, 8)
        Me.btnSource.Name = "btnSource"
        Me.btnSource.Size = New System.Drawing.Size(48, 23)
        Me.btnSource.TabIndex = 0
        Me.btnSource.Text = "Lib"
        '
        'btnDestination
        '
        Me.btnDestination.Location = New System.Drawing.Point(400, 40)
        Me.btnDestination.Name = "btnDestination"
        Me.btnDestination.Size = New System.Drawing.Size(48, 23)
        Me.btnDestination.TabIndex = 1
        Me.btnDestination.Text = "Lib"
        '
        'btnSynchronize
        '
        Me.btnSynchronize.Location = New System.Drawing.Point(272, 88)
        Me.btnSynchronize.Name = "btnSynchronize"
        Me.btnSynchronize.Size = New System.Drawing.Size(104, 23)
        Me.btnSynchronize.TabIndex = 2
        Me.btnSynchronize.Text = "Synchronize"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(384, 88)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        '
        'frmSyncLocalData
        '
        Me.ClientSize = New System.Drawing.Size(458, 115)
        Me.ControlBox = True
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSynchronize)
        Me.Controls.Add(Me.btnDestination)
        Me.Controls.Add(Me.btnSource)
        Me.Controls.Add(Me.lblDestination)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblSource)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmSyncLocalData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Syncronize Local Data"
        Me.ResumeLayout(false)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSource As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblDestination As System.Windows.Forms.Label
    Friend WithEvents btnSource As Landevel.UI.XpButton2
    Friend WithEvents btnDestination As Landevel.UI.XpButton2
    Friend WithEvents btnSynchronize As Landevel.UI.XpButton2
    Friend WithEvents btnClose As Landevel.UI.XpButton2
End Class
