''' <summary>The state of the program's open screens.</summary>
Public Module CurrentEventManager
    ''' <summary>The caption of the open master screen with this window ID ("" when none is open).</summary>
    Public Function CurrentState(ByVal windowID As String) As String
        For Each f As Form In Application.OpenForms
            Dim m As MasterBaseNew = TryCast(f, MasterBaseNew)
            If m IsNot Nothing AndAlso m.WindowID = windowID Then Return m.Text
        Next
        Return ""
    End Function
End Module
