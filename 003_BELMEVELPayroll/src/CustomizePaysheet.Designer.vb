<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomizePaysheet
    Inherits BaseCustomizeControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblGroupTotal As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkNetAmountColumn As Landevel.UI.XpCheckBox2
    Friend WithEvents chkZeroEntries As Landevel.UI.XpCheckBox2
    Friend WithEvents chkPaySlipName As Landevel.UI.XpCheckBox2
    Friend WithEvents chkIncludeGroups As Landevel.UI.XpCheckBox2
    Friend WithEvents chkGroupTotal As Landevel.UI.XpCheckBox2
    Friend WithEvents chkGrandTotal As Landevel.UI.XpCheckBox2
    Friend WithEvents chkEmployeeNo As Landevel.UI.XpCheckBox2
    Friend WithEvents chkDetailedFormat As Landevel.UI.XpCheckBox2
    Friend WithEvents cmbSortingMethod As Landevel.UI.XpComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkColumnSubTotals As Landevel.UI.XpCheckBox2

End Class
