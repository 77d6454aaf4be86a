<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDesignationMaster
    Inherits MasterBaseNew

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtName = New Landevel.UI.XpTextBoxFilter2()
        Me.LblName = New System.Windows.Forms.Label()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.PanelMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtName
        '
        Me.TxtName.Name = "TxtName"
        '
        'LblName
        '
        Me.LblName.Name = "LblName"
        '
        'PanelMain
        '
        Me.PanelMain.Controls.Add(Me.LblName)
        Me.PanelMain.Controls.Add(Me.TxtName)
        Me.PanelMain.Name = "PanelMain"
        '
        'frmDesignationMaster
        '
        Me.Controls.Add(Me.PanelMain)
        Me.Name = "frmDesignationMaster"
        Me.PanelMain.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents TxtName As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
End Class
