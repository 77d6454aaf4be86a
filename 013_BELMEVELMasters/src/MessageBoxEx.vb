''' <summary>
''' A message box captioned with the application's name.
''' </summary>
Public NotInheritable Class MessageBoxEx

    Public Shared Function Show(ByVal text As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(text, Application.ProductName, buttons, icon)
    End Function
End Class
