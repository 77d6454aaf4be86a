Namespace UI
    ''' <summary>
    ''' The splash window shown while the program starts: the product name and the current
    ''' start-up step (UpdateLblStatus).
    ''' </summary>
    Public Class frmSplash
        Inherits Form

        Private ReadOnly lblStatus As New Label()

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
            Size = New Size(420, 220)
            BackColor = Color.FromArgb(0, 105, 199)
            Dim lblTitle As New Label() With {.Text = CCaptionTPlusPlus, .Dock = DockStyle.Fill, .ForeColor = Color.White,
                .Font = New Font("Arial", 24, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleCenter}
            lblStatus.Dock = DockStyle.Bottom
            lblStatus.Height = 28
            lblStatus.ForeColor = Color.White
            lblStatus.TextAlign = ContentAlignment.MiddleLeft
            Controls.Add(lblTitle)
            Controls.Add(lblStatus)
        End Sub

        ''' <summary>The start-up step shown under the title.</summary>
        Public Property UpdateLblStatus() As String
            Get
                Return lblStatus.Text
            End Get
            Set(ByVal value As String)
                lblStatus.Text = value
                lblStatus.Refresh()
            End Set
        End Property
    End Class
End Namespace
