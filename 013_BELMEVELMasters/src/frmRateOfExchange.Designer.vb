Partial Class frmRateOfExchange

#Region "Dispose"
  Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
    If Disposing Then
      If Not components Is Nothing Then components.Dispose()
    End If
    MyBase.Dispose(Disposing)
  End Sub
#End Region


#Region "Designer"
  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer
  Friend WithEvents grd As GridExtensions.DataEntryGrid
  Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
  Friend WithEvents lblDateOfExchange As System.Windows.Forms.Label
  Private WithEvents DTP_DateOfExchange As UI.Controls.TallyDate
  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Private Sub InitializeComponent()
    Me.pnlGridContainer = New System.Windows.Forms.Panel
    Me.grd = New GridExtensions.DataEntryGrid
    Me.lblDateOfExchange = New System.Windows.Forms.Label
    Me.DTP_DateOfExchange = New UI.Controls.TallyDate
    Me.pnlGridContainer.SuspendLayout()
    '
    'pnlGridContainer
    '
    Me.pnlGridContainer.Controls.Add(Me.grd)
    Me.pnlGridContainer.Location = New System.Drawing.Point(4, 32)
    Me.pnlGridContainer.Name = "pnlGridContainer"
    Me.pnlGridContainer.Size = New System.Drawing.Size(872, 336)
    Me.pnlGridContainer.TabIndex = 1
    '
    'grd
    '
    Me.grd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.grd.Location = New System.Drawing.Point(4, 4)
    Me.grd.Name = "grd"
    Me.grd.Size = New System.Drawing.Size(784, 272)
    Me.grd.TabIndex = 18
    Me.grd.Text = "DataEntryGrid"
    Me.grd.WindowsVisualStyle = "Default"
    '
    'lblDateOfExchange
    '
    Me.lblDateOfExchange.Location = New System.Drawing.Point(4, 6)
    Me.lblDateOfExchange.Name = "lblDateOfExchange"
    Me.lblDateOfExchange.Size = New System.Drawing.Size(48, 24)
    Me.lblDateOfExchange.TabIndex = 2
    Me.lblDateOfExchange.Text = "Date"
    '
    'DTP_DateOfExchange
    '
    Me.DTP_DateOfExchange.AllowEditing = True
    Me.DTP_DateOfExchange.BackColor = System.Drawing.SystemColors.Window
    Me.DTP_DateOfExchange.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
    Me.DTP_DateOfExchange.Enabled = False
    Me.DTP_DateOfExchange.EnforceValidation = True
    Me.DTP_DateOfExchange.Location = New System.Drawing.Point(56, 6)
    Me.DTP_DateOfExchange.MaxLength = 10
    Me.DTP_DateOfExchange.Name = "DTP_DateOfExchange"
    Me.DTP_DateOfExchange.OutOfRangeErrorMessage = "The date is out of the accounting period range"
    Me.DTP_DateOfExchange.Size = New System.Drawing.Size(104, 16)
    Me.DTP_DateOfExchange.TabIndex = 7
    Me.DTP_DateOfExchange.TabStop = False
    Me.DTP_DateOfExchange.Text = "16/09/2005"
    Me.DTP_DateOfExchange.Value = New Date(2005, 9, 16, 18, 11, 31, 76)
    '
    'frmRateOfExchange
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.ClientSize = New System.Drawing.Size(1096, 594)
    Me.Controls.Add(Me.DTP_DateOfExchange)
    Me.Controls.Add(Me.lblDateOfExchange)
    Me.Controls.Add(Me.pnlGridContainer)
    Me.Name = "frmRateOfExchange"
    Me.Text = "Rate Of Exchange"
    Me.pnlGridContainer.ResumeLayout(False)

  End Sub
#End Region

End Class
