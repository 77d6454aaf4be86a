''' <summary>
''' The main window's tabbed sheets (its MDI children) as the master screens see them.
''' </summary>
Public NotInheritable Class winServices

    Private Shared Function ActiveSheet() As Form
        Dim main As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.IsMdiContainer)
        If main Is Nothing Then Return Nothing
        Return main.ActiveMdiChild
    End Function

    ''' <summary>The Name of the active sheet; "" when none.</summary>
    Public Shared Function GetActiveSheetName() As String
        Dim f As Form = ActiveSheet()
        Return If(f Is Nothing, "", f.Name)
    End Function

    ''' <summary>Closes the active sheet.</summary>
    Public Shared Sub CloseTabbedWindow()
        Dim f As Form = ActiveSheet()
        If f IsNot Nothing Then f.Close()
    End Sub
End Class
