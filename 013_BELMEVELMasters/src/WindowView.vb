Imports System.Windows.Forms

''' <summary>
''' The program's windows as the master code sees them: the screen in front and its name, and the
''' home module (the main window's home page, handed in by the program) that checks access.
''' </summary>
Public Module WindowView

    ''' <summary>The main window's home module; the program sets it when the main window opens.</summary>
    Public Property HomeModule As Object

    ''' <summary>The screen in front: the active MDI child of the main window, or the active form.</summary>
    Public Function GetCurrentForm() As Form
        Dim f As Form = Form.ActiveForm
        If f IsNot Nothing AndAlso f.IsMdiContainer AndAlso f.ActiveMdiChild IsNot Nothing Then Return f.ActiveMdiChild
        Return f
    End Function

    ''' <summary>The name a screen shows in its title bar ("" without a screen).</summary>
    Public Function GetWindowNameByFormID(ByVal f As Form) As String
        If f Is Nothing Then Return ""
        Return f.Text
    End Function

    Public Function GetHomeModule() As Object
        Return HomeModule
    End Function

    ''' <summary>Tells the home module the screen of sWID is about to open (none handed in: nothing).</summary>
    Public Sub ShowHomeModule(ByVal sWID As String)
        If HomeModule IsNot Nothing Then CType(HomeModule, IHome).ShowHomeModule(sWID)
    End Sub

    ''' <summary>Closed handler of the screens: the home module refreshes its home page.</summary>
    Public Sub UpdateHomeModule(ByVal sender As Object, ByVal e As EventArgs)
        If HomeModule IsNot Nothing Then CType(HomeModule, IHome).UpdateHomeModule()
    End Sub

End Module
