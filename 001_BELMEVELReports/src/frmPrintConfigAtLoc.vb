''' <summary>
''' The print preview's page setup: orientation and margins (hundredths of an inch), read from
''' and saved to the report's PrintPageSettings.
''' </summary>
Public Class frmPrintConfigAtLoc
    Inherits Form

    Private ReadOnly chkLandscape As New CheckBox With {.Text = "Landscape", .Location = New Point(12, 12), .AutoSize = True}
    ''' <summary>
    ''' The four margin boxes are indexed left, right, top and bottom, the same order MarginNames,
    ''' LoadSettings and SaveSettings use.
    ''' </summary>
    Private ReadOnly nudMargins(3) As NumericUpDown
    Private Shared ReadOnly MarginNames() As String = {"Left margin", "Right margin", "Top margin", "Bottom margin"}

    Public Sub New()
        Text = "Page Setup"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MinimizeBox = False
        MaximizeBox = False
        ClientSize = New Size(260, 200)
        Controls.Add(chkLandscape)
        For i As Integer = 0 To 3
            Controls.Add(New Label With {.Text = MarginNames(i), .Location = New Point(12, 44 + i * 28), .AutoSize = True})
            ' A margin box accepts 0 to 1000. Each label sits 4 pixels lower than its box so that
            ' the texts line up.
            nudMargins(i) = New NumericUpDown With {.Maximum = 1000, .Location = New Point(130, 40 + i * 28), .Width = 110}
            Controls.Add(nudMargins(i))
        Next
        ' Each button's DialogResult closes a modal dialog with OK or Cancel. AcceptButton and
        ' CancelButton map these to Enter and Esc.
        Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(84, 164)}
        Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(168, 164)}
        Controls.Add(ok)
        Controls.Add(cancel)
        AcceptButton = ok
        CancelButton = cancel
    End Sub

    Public Sub LoadSettings(ByVal settings As PrintPageSettings)
        chkLandscape.Checked = settings.Landscape
        ' Math.Min caps the value at the box's maximum, because setting Value above Maximum
        ' throws. For example, a stored margin of 1200 shows as 1000.
        nudMargins(0).Value = Math.Min(settings.LeftMargin, 1000D)
        nudMargins(1).Value = Math.Min(settings.RightMargin, 1000D)
        nudMargins(2).Value = Math.Min(settings.TopMargin, 1000D)
        nudMargins(3).Value = Math.Min(settings.BottomMargin, 1000D)
    End Sub

    ''' <summary>
    ''' Writes all five values back into settings. It does not look at the dialog's result.
    ''' </summary>
    Public Sub SaveSettings(ByVal settings As PrintPageSettings)
        settings.Landscape = chkLandscape.Checked
        settings.LeftMargin = nudMargins(0).Value
        settings.RightMargin = nudMargins(1).Value
        settings.TopMargin = nudMargins(2).Value
        settings.BottomMargin = nudMargins(3).Value
    End Sub
End Class
