Partial Class frmPayRollCategoryMaster
    Inherits MasterBaseNew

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

    Friend WithEvents TxtName As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
       Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPayRollCategoryMaster))
        Me.TxtName = New Landevel.UI.XpTextBoxFilter2
        Me.LblName = New System.Windows.Forms.Label
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'TxtName
        '
        Me.TxtName.AccessibleDescription = Nothing
        Me.TxtName.AccessibleName = Nothing
        resources.ApplyResources(Me.TxtName, "TxtName")
        Me.TxtName.BackgroundImage = Nothing
        Me.TxtName.Font = Nothing
        Me.TxtName.Name = "TxtName"
        '
        'LblName
        '
        Me.LblName.AccessibleDescription = Nothing
        Me.LblName.AccessibleName = Nothing
        resources.ApplyResources(Me.LblName, "LblName")
        Me.LblName.Name = "LblName"
        '
        'PanelMain
        '
        Me.PanelMain.AccessibleDescription = Nothing
        Me.PanelMain.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelMain, "PanelMain")
        Me.PanelMain.BackgroundImage = Nothing
        Me.PanelMain.Font = Nothing
        Me.PanelMain.Name = "PanelMain"
        '
        'frmPayRollCategoryMaster
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.LblName)
        Me.Controls.Add(Me.TxtName)
        Me.Font = Nothing
        Me.Icon = Nothing
        Me.KeyPreview = True
        Me.Name = "frmPayRollCategoryMaster"
        Me.SetLabel = ""
        Me.SetType = CType(-1, BELMEVEL.Common.SetNumberType)
        Me.ShowInTaskbar = False
        Me.Status = BELMEVEL.Common.FormStatus.Add
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
