Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Forms
Imports Landevel.UI

Namespace UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFeedback
    Inherits System.Windows.Forms.Form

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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayout1 As FlowLayout
    Friend WithEvents GradientPanel1 As GradientPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents CardLayout2 As CardLayout
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarAdv1 As ProgressBarAdv
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As Landevel.UI.XpTextBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents XpRadioButton6 As Landevel.UI.XpRadioButton
    Friend WithEvents XpRadioButton7 As Landevel.UI.XpRadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents XpRadioButton8 As Landevel.UI.XpRadioButton
    Friend WithEvents XpRadioButton9 As Landevel.UI.XpRadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents XpRadioButton10 As Landevel.UI.XpRadioButton
    Friend WithEvents XpRadioButton11 As Landevel.UI.XpRadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents XpRadioButton12 As Landevel.UI.XpRadioButton
    Friend WithEvents XpRadioButton13 As Landevel.UI.XpRadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents XpRadioButton14 As Landevel.UI.XpRadioButton
    Friend WithEvents XpRadioButton15 As Landevel.UI.XpRadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents XpRadioButton16 As Landevel.UI.XpRadioButton
    Friend WithEvents XpRadioButton17 As Landevel.UI.XpRadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents XpRadioButton18 As Landevel.UI.XpRadioButton
    Friend WithEvents XpRadioButton19 As Landevel.UI.XpRadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents XpRadioButton20 As Landevel.UI.XpRadioButton
    Friend WithEvents XpRadioButton21 As Landevel.UI.XpRadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents XpRadioButton22 As Landevel.UI.XpCheckBox
    Friend WithEvents XpRadioButton23 As Landevel.UI.XpCheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents XpRadioButton24 As Landevel.UI.XpCheckBox
    Friend WithEvents XpRadioButton25 As Landevel.UI.XpCheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents XpTextBox1 As Landevel.UI.XpTextBox
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents pnlCardHolder As System.Windows.Forms.Panel
    Friend WithEvents ButtonCancel As Landevel.UI.XpButton
    Friend WithEvents ButtonBack As Landevel.UI.XpButton
    Friend WithEvents ButtonSkip As Landevel.UI.XpButton
    Friend WithEvents ButtonNext As Landevel.UI.XpButton
    Friend WithEvents ButtonSubmit As Landevel.UI.XpButton
    Friend WithEvents rdoNo As Landevel.UI.XpRadioButton
    Friend WithEvents rdoYes As Landevel.UI.XpRadioButton
    Friend WithEvents rdoNoAnswer As Landevel.UI.XpRadioButton
    Friend WithEvents rdoHard As Landevel.UI.XpRadioButton
    Friend WithEvents rdoWrong As Landevel.UI.XpRadioButton
    Friend WithEvents rdoOtherNotHelpful As Landevel.UI.XpRadioButton
End Class
End Namespace
