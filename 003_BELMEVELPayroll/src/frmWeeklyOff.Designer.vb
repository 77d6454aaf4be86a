Partial Class frmWeeklyOff
    Inherits MasterBaseNew

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    ''' <summary>The weekly off's name and the days of the week it gives off (ChkListDays).</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblName = New System.Windows.Forms.Label With {.Name = "LblName", .Text = "Name", .AutoSize = True, .Location = New System.Drawing.Point(12, 15)}
        Me.TxtName = New Landevel.UI.XpTextBoxFilter2 With {.Name = "TxtName", .Location = New System.Drawing.Point(70, 12), .Size = New System.Drawing.Size(200, 22), .TabIndex = 0}
        Me.LblDays = New System.Windows.Forms.Label With {.Name = "LblDays", .Text = "Days off", .AutoSize = True, .Location = New System.Drawing.Point(12, 45)}
        Me.ChkListDays = New Landevel.UI.XpCheckedListBox2 With {.Name = "ChkListDays", .Location = New System.Drawing.Point(70, 42), .Size = New System.Drawing.Size(200, 120), .TabIndex = 1}
        Me.ChkListDays.Items.AddRange([Enum].GetNames(GetType(DayOfWeek)))
        Me.Panel1 = New System.Windows.Forms.Panel With {.Name = "Panel1", .Location = New System.Drawing.Point(7, 5), .Size = New System.Drawing.Size(290, 172)}
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblName, Me.TxtName, Me.LblDays, Me.ChkListDays})
        Me.ClientSize = New System.Drawing.Size(560, 280)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Name = "frmWeeklyOff"
        Me.Text = "Weekly Off"
    End Sub
    Friend WithEvents ChkListDays As Landevel.UI.XpCheckedListBox2
    Friend WithEvents TxtName As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents LblDays As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents grd As GridExtensions.DataEntryGrid

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
