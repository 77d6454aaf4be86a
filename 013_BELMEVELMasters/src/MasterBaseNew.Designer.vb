Namespace Global.BELMEVEL
Partial Class MasterBaseNew

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents cmdCreateUDFField As Landevel.UI.XpButton
    Friend WithEvents cmdEnterUDFData As Landevel.UI.XpButton
    Public WithEvents AutoLabel1 As System.Windows.Forms.Label
    Public WithEvents cmbUnderView As UI.Controls.AutoCompleteCombo
    Protected WithEvents ScrollPanel2 As Dashboard.Windows.Forms.ScrollPanel
    Public WithEvents tbiCommonTasks As Dashboard.Windows.Forms.XPTaskBarBoxItem
    Private WithEvents XpTaskBarBox2 As Dashboard.Windows.Forms.XPCompanyDetails
    Private WithEvents Timer1 As System.Timers.Timer
    Private WithEvents ImageList1 As ImageList
    Private WithEvents ImageList2 As ImageList
    Public WithEvents XPQuickHelp As Dashboard.Windows.Forms.XPTaskBarBox
    Private WithEvents lblQuickHelpTitle As System.Windows.Forms.Label
    Private WithEvents lblQuickHelp As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents txtDummySaveHandler As System.Windows.Forms.TextBox
#Region " Windows Form Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

#End Region
End Class
End Namespace
