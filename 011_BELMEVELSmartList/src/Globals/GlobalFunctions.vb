Namespace Global.BELMEVEL
    ''' <summary>
    ''' Window helpers of the smart-list windows: titling a window and reporting an error.
    ''' </summary>
    Public Module GlobalFunctions
        ''' <summary>
        ''' Gives the window the title and centres it on the screen (a child window in its parent).
        ''' </summary>
        Public Sub CenterControl(ByVal window As Form, ByVal title As String)
            window.Text = title
            Dim area = If(window.Parent IsNot Nothing, window.Parent.ClientRectangle, Screen.FromControl(window).WorkingArea)
            window.Location = New Point(area.Left + (area.Width - window.Width) \ 2, area.Top + (area.Height - window.Height) \ 2)
        End Sub

        ''' <summary>
        ''' Shows the error's message to the user.
        ''' </summary>
        Public Sub belmevelErrorHandler(ByVal ex As Exception)
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub
    End Module
End Namespace
