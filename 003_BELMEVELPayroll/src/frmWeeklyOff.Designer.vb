Partial Class frmWeeklyOff
    Inherits MasterBaseNew

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

    End Sub
    Friend WithEvents ChkListDays As Landevel.UI.XpCheckedListBox2
    Friend WithEvents TxtName As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents LblDays As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents grd As GridExtensions.DataEntryGrid

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
