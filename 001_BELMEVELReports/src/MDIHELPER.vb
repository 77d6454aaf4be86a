''' <summary>
''' Reaches the program's main (MDI) window from a report window, to size the report to the area
''' the child windows live in.
''' </summary>
Public NotInheritable Class MDIHELPER

    Private ReadOnly mParent As Form

    Private Sub New(ByVal parent As Form)
        mParent = parent
    End Sub

    ''' <summary>The main window of the program (the open MDI container; the first open window when there is none).</summary>
    Public Shared Function GetMDIParent() As MDIHELPER
        For Each f As Form In Application.OpenForms
            If f.IsMdiContainer Then Return New MDIHELPER(f)
        Next
        Return New MDIHELPER(If(Application.OpenForms.Count > 0, Application.OpenForms(0), Nothing))
    End Function

    ''' <summary>The report window active in the main window (Nothing when none is open).</summary>
    Public ReadOnly Property ActiveForm As Form
        Get
            Return If(mParent Is Nothing, Nothing, If(mParent.ActiveMdiChild, Form.ActiveForm))
        End Get
    End Property

    ''' <summary>The area the child windows are shown in (the MDI client area), or the screen's working area when there is no main window.</summary>
    Public ReadOnly Property DockPanel As Rectangle
        Get
            If mParent IsNot Nothing Then
                For Each c As Control In mParent.Controls
                    If TypeOf c Is MdiClient Then Return c.ClientRectangle
                Next
                Return mParent.ClientRectangle
            End If
            Return Screen.PrimaryScreen.WorkingArea
        End Get
    End Property

End Class
