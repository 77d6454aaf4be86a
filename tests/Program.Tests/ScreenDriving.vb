Imports System.Reflection

''' <summary>How the tests drive a screen: its keys and its controls, as the user would reach them.</summary>
Public Module ScreenDriving
    ''' <summary>Presses keys on screen f (its ProcessCmdKey, as the keyboard does).</summary>
    Public Sub Press(ByVal f As Form, ByVal keys As Keys)
        f.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {New Message, keys})
    End Sub

    ''' <summary>The member name (a control's WithEvents property or a field) of owner, looked up from its own class down to its bases.</summary>
    Public Function Field(ByVal owner As Object, ByVal name As String) As Object
        Dim t As Type = owner.GetType()
        Do
            Dim p As PropertyInfo = t.GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(owner)
            Dim fi As FieldInfo = t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            If fi IsNot Nothing Then Return fi.GetValue(owner)
            t = t.BaseType
        Loop While t IsNot Nothing
        Return Nothing
    End Function
End Module
