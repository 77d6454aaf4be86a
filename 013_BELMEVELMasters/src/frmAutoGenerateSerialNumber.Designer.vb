<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoGenerateSerialNumber
    Inherits BaseDialog2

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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtIncrement = New Landevel.UI.XpTextBox
        Me.txtSerialNumber = New Landevel.UI.XpTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCount = New Landevel.UI.XpTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1, txtSerialNumber
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Starting Serial Number"
        Me.txtSerialNumber.Location = New System.Drawing.Point(160, 12)
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtSerialNumber.Size = New System.Drawing.Size(150, 20)
        '
        'Label2, txtIncrement
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Increment"
        Me.txtIncrement.Location = New System.Drawing.Point(160, 40)
        Me.txtIncrement.Name = "txtIncrement"
        Me.txtIncrement.Size = New System.Drawing.Size(60, 20)
        Me.txtIncrement.Text = "1"
        '
        'Label3, txtCount, Label4
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Count"
        Me.txtCount.Location = New System.Drawing.Point(160, 68)
        Me.txtCount.Name = "txtCount"
        Me.txtCount.Size = New System.Drawing.Size(60, 20)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(226, 71)
        Me.Label4.Name = "Label4"
        '
        'frmAutoGenerateSerialNumber
        '
        Me.ClientSize = New System.Drawing.Size(340, 104)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSerialNumber)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtIncrement)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCount)
        Me.Controls.Add(Me.Label4)
        Me.Name = "frmAutoGenerateSerialNumber"
        Me.Text = "Auto Generate Serial Numbers"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtIncrement As Landevel.UI.XpTextBox
    Friend WithEvents txtSerialNumber As Landevel.UI.XpTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCount As Landevel.UI.XpTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
