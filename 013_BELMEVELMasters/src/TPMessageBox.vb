''' <summary>
''' The program's message box (the application's title as the caption).
''' </summary>
Public Module TPMessageBox
    Public Function Show(ByVal text As String, Optional ByVal caption As String = Nothing, Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.None) As DialogResult
        Return MessageBox.Show(text, If(caption, Application.ProductName), buttons, icon)
    End Function
End Module
