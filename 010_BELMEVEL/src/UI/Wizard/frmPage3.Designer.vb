Namespace UI.Wizard
Partial Class frmPage3
    Inherits BELMEVEL.UI.Wizard.BaseSAPage

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
            Me.TextBox1 = New Landevel.UI.XpTextBox2()
            Me.Label1 = New DevExpress.XtraEditors.LabelControl()
            Me.Label3 = New DevExpress.XtraEditors.LabelControl()
            Me.Label4 = New DevExpress.XtraEditors.LabelControl()
            Me.Label5 = New DevExpress.XtraEditors.LabelControl()
            Me.Label6 = New DevExpress.XtraEditors.LabelControl()
            Me.Label8 = New DevExpress.XtraEditors.LabelControl()
            Me.dtBooks = New DevExpress.XtraEditors.DateEdit()
            Me.Label2 = New DevExpress.XtraEditors.LabelControl()
            Me.dtFinancialEndDate = New DevExpress.XtraEditors.DateEdit()
            Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
            Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
            Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
            Me.grd = New GridExtensions.DataEntryGrid()
            Me.chkMultiPeriod = New Landevel.UI.XpCheckBox2()
            Me.dtFinancial = New DevExpress.XtraEditors.DateEdit()
            Me.SuspendLayout()
            Me.Label1.Location = New System.Drawing.Point(8, 12)
            Me.Label1.Text = "Books beginning from:"
            Me.dtBooks.Location = New System.Drawing.Point(160, 8)
            Me.dtBooks.Size = New System.Drawing.Size(180, 20)
            Me.Label2.Location = New System.Drawing.Point(8, 40)
            Me.Label2.Text = "Financial year ends:"
            Me.dtFinancialEndDate.Location = New System.Drawing.Point(160, 36)
            Me.dtFinancialEndDate.Size = New System.Drawing.Size(180, 20)
            Me.dtFinancial.Location = New System.Drawing.Point(350, 36)
            Me.dtFinancial.Size = New System.Drawing.Size(180, 20)
            Me.chkMultiPeriod.Location = New System.Drawing.Point(8, 64)
            Me.chkMultiPeriod.Size = New System.Drawing.Size(300, 20)
            Me.chkMultiPeriod.Text = "Multiple fiscal periods"
            Me.grd.Location = New System.Drawing.Point(8, 92)
            Me.grd.Size = New System.Drawing.Size(520, 220)
            Me.TextBox1.Location = New System.Drawing.Point(8, 320)
            Me.PanelControl1.Location = New System.Drawing.Point(8, 348)
            Me.RadioGroup1.Location = New System.Drawing.Point(216, 348)
            Me.Controls.Add(Me.TextBox1)
            Me.Controls.Add(Me.Label1)
            Me.Controls.Add(Me.Label3)
            Me.Controls.Add(Me.Label4)
            Me.Controls.Add(Me.Label5)
            Me.Controls.Add(Me.Label6)
            Me.Controls.Add(Me.Label8)
            Me.Controls.Add(Me.dtBooks)
            Me.Controls.Add(Me.Label2)
            Me.Controls.Add(Me.dtFinancialEndDate)
            Me.Controls.Add(Me.PanelControl1)
            Me.Controls.Add(Me.LabelControl1)
            Me.Controls.Add(Me.RadioGroup1)
            Me.Controls.Add(Me.grd)
            Me.Controls.Add(Me.chkMultiPeriod)
            Me.Controls.Add(Me.dtFinancial)
            Me.Name = "frmPage3"
            Me.ResumeLayout(False)
        End Sub
        Friend WithEvents TextBox1 As Landevel.UI.XpTextBox2
        Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents dtBooks As DevExpress.XtraEditors.DateEdit
        Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents dtFinancialEndDate As DevExpress.XtraEditors.DateEdit
        Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
        Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
        Friend WithEvents grd As GridExtensions.DataEntryGrid
        Friend WithEvents chkMultiPeriod As Landevel.UI.XpCheckBox2
        Friend WithEvents dtFinancial As DevExpress.XtraEditors.DateEdit
End Class
End Namespace
