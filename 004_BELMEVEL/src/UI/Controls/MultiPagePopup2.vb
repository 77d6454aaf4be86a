Namespace UI.Controls
    ''' <summary>
    ''' The print previews' page-setup popup: a popup container that opens when asked (unlike
    ''' MultiPagePopup) and tells when it was closed without a choice (PopupCancelClick, on Escape).
    ''' </summary>
    Public Class MultiPagePopup2
        Inherits Syncfusion.Windows.Forms.PopupControlContainer

        Public Event PopupCancelClick As EventHandler

        ''' <summary>The popup's skin as the designers set it (looks only).</summary>
        Public ReadOnly Property LookAndFeel As New PopupLookAndFeel
        ''' <summary>The popup's page area.</summary>
        Public ReadOnly Property Popup1() As New MultiPagePopupPage With {.Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(Popup1)
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If keyData = Keys.Escape Then
                HidePopup()
                RaiseEvent PopupCancelClick(Me, EventArgs.Empty)
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class
End Namespace
