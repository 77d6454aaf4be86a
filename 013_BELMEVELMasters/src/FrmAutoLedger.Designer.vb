<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAutoLedger
    Inherits DevExpress.XtraEditors.XtraForm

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

    Private WithEvents CheckBoxImage As System.Windows.Forms.ImageList
    Friend WithEvents tlAccounts As DevExpress.XtraTreeList.TreeList
    Friend WithEvents cmdGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbStatus As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents pnlTitle As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Private WithEvents ImageList1 As System.Windows.Forms.ImageList
    Private WithEvents CheckBoxHoverImage As System.Windows.Forms.ImageList

End Class
