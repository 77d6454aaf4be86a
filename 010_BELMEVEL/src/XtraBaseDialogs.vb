''' <summary>
''' The base of the program's dialogs: a fixed, centred window without taskbar entry that
''' closes with Escape.
''' </summary>
Public Class XtraBaseDialogs
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
        MaximizeBox = False
        MinimizeBox = False
    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If keyData = Keys.Escape Then
            DialogResult = DialogResult.Cancel
            Close()
            Return True
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function
End Class
