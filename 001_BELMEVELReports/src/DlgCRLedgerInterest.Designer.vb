<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCRLedgerInterest
        Inherits BELMEVEL.Reports.BaseDlgReportCustomize

        'UserControl overrides dispose to clean up the component list.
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

        Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
        Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
        Friend WithEvents CboLedgerName As BELMEVEL.UI.Controls.AutoCompleteCombo
        Private WithEvents Label4 As System.Windows.Forms.Label
        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCRLedgerInterest))
            Me.Label4 = New System.Windows.Forms.Label
            Me.CboLedgerName = New BELMEVEL.UI.Controls.AutoCompleteCombo
            Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
            Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
            Me.TabControlExt2.SuspendLayout()
            Me.TabPageExt1.SuspendLayout()
            Me.SuspendLayout()
            '
            'Label4
            '
            Me.Label4.Location = New System.Drawing.Point(8, 12)
            Me.Label4.Name = "Label4"
            Me.Label4.Size = New System.Drawing.Size(92, 19)
            Me.Label4.TabIndex = 8
            Me.Label4.Text = "Ledger Name"
            '
            'CboLedgerName
            '
            Me.CboLedgerName.Enabled = False
            Me.CboLedgerName.Items.AddRange(New Object() {"a", "b", "c"})
            Me.CboLedgerName.Location = New System.Drawing.Point(113, 10)
            Me.CboLedgerName.Name = "CboLedgerName"
            Me.CboLedgerName.Size = New System.Drawing.Size(227, 21)
            Me.CboLedgerName.TabIndex = 7
            '
            'TabControlExt2
            '
            Me.TabControlExt2.AccessibleDescription = Nothing
            Me.TabControlExt2.AccessibleName = Nothing
            Me.TabControlExt2.BackImage = Nothing
            Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
            Me.TabControlExt2.ShowSeparator = True
            Me.TabControlExt2.Size = New System.Drawing.Size(400, 80)
            '
            'TabPageExt1
            '
            Me.TabPageExt1.AccessibleDescription = Nothing
            Me.TabPageExt1.AccessibleName = Nothing
            Me.TabPageExt1.Controls.Add(Me.Label4)
            Me.TabPageExt1.Controls.Add(Me.CboLedgerName)
            Me.TabPageExt1.Image = Nothing
            Me.TabPageExt1.ImageSize = New System.Drawing.Size(16, 16)
            Me.TabPageExt1.Location = New System.Drawing.Point(1, 22)
            Me.TabPageExt1.Name = "TabPageExt1"
            Me.TabPageExt1.ShowCloseButton = True
            Me.TabPageExt1.ShowToolTip = True
            Me.TabPageExt1.Size = New System.Drawing.Size(398, 57)
            '
            'DlgCRLedgerInterest
            '
            Me.AccessibleName = Nothing
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.Controls.Add(Me.TabControlExt2)
            Me.Icon = Nothing
            Me.Name = "DlgCRLedgerInterest"
            Me.Size = New System.Drawing.Size(400, 110)
            Me.Controls.SetChildIndex(Me.TabControlExt2, 0)
            Me.TabControlExt2.ResumeLayout(False)
            Me.TabPageExt1.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub
End Class
