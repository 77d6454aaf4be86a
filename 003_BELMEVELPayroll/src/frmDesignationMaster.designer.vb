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
        Me.components = New System.ComponentModel.Container()
        Me.CmbUnderType = New TreeComboBox()
        Me.CmbUnderName = New System.Windows.Forms.ComboBox()
        Me.PnlMainTwo = New System.Windows.Forms.Panel()
        Me.errPayroll = New System.Windows.Forms.ErrorProvider(Me.components)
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
        Me.LblName.Text = "Name"
        '
        'PanelMain
        '
        Me.PanelMain.Controls.Add(Me.LblName)
        Me.PanelMain.Controls.Add(Me.TxtName)
        Me.PanelMain.Controls.Add(Me.CmbUnderType)
        Me.PanelMain.Controls.Add(Me.CmbUnderName)
        Me.PanelMain.Controls.Add(Me.PnlMainTwo)
        '
        'CmbUnderType
        '
        Me.CmbUnderType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbUnderType.Name = "CmbUnderType"
        '
        'CmbUnderName
        '
        Me.CmbUnderName.Name = "CmbUnderName"
        '
        'PnlMainTwo
        '
        Me.PnlMainTwo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlMainTwo.Name = "PnlMainTwo"
        Me.PnlMainTwo.Size = New System.Drawing.Size(300, 160)
        '
        'errPayroll
        '
        Me.errPayroll.ContainerControl = Me
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.MinimumSize = New System.Drawing.Size(300, 200)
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
    ''' <summary>The "under" type (group or member), the designation it is placed under, the panel of the designation tree, and the error marks of the inputs.</summary>
    Friend WithEvents CmbUnderType As TreeComboBox
    Friend WithEvents CmbUnderName As System.Windows.Forms.ComboBox
    Friend WithEvents PnlMainTwo As System.Windows.Forms.Panel
    Friend WithEvents errPayroll As System.Windows.Forms.ErrorProvider
    ''' <summary>The designation tree, made in PnlMainTwo when the screen loads.</summary>
    Friend WithEvents TvwMain As Landevel.UI.XpTreeView
End Class
