''' <summary>Asks for the height of a custom-height voucher page before printing.</summary>
Public Class frmCustomPageHeight
    Inherits Form

    Private ReadOnly lblHeight As New Label With {.Text = "Page height (inches):", .AutoSize = True, .Location = New Point(12, 15)}
    ''' <summary>
    ''' The control only accepts 1 to 100 with two decimals and starts at 11, so PageHeight always
    ''' stays in that range.
    ''' </summary>
    Private ReadOnly numHeight As New NumericUpDown With {.Location = New Point(140, 12), .DecimalPlaces = 2, .Minimum = 1, .Maximum = 100, .Value = 11}
    ''' <summary>
    ''' Setting DialogResult on the buttons lets a modal ShowDialog close with OK or Cancel without
    ''' click handlers.
    ''' </summary>
    Private ReadOnly btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(60, 45)}
    Private ReadOnly btnCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(145, 45)}

    Public Sub New()
        Text = "Custom Page Height"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(280, 80)
        ' Enter presses OK and Esc presses Cancel.
        AcceptButton = btnOK
        CancelButton = btnCancel
        Controls.AddRange(New Control() {lblHeight, numHeight, btnOK, btnCancel})
    End Sub

    ''' <summary>The height entered, in inches.</summary>
    Public ReadOnly Property PageHeight() As Decimal
        Get
            ' The value is returned whether the dialog ended with OK or Cancel.
            Return numHeight.Value
        End Get
    End Property
End Class
