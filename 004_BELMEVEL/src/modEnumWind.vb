Module modEnumWind
    Private Declare Function EnumWindows Lib "user32" (ByVal lpEnumFunc As CallBack, ByVal lParam As Integer) As Integer
    Private Declare Function GetProp Lib "user32" Alias "GetPropA" (ByVal hWnd As Integer, ByVal lpString As String) As Integer
    Private Declare Function SetProp Lib "user32" Alias "SetPropA" (ByVal hWnd As Integer, ByVal lpString As String, ByVal hData As Integer) As Integer
    Private Declare Function GetWindow Lib "user32" (ByVal hWnd As Integer, ByVal wCmd As Integer) As Integer
    Private Declare Function GetClassName Lib "user32" Alias "GetClassNameA" (ByVal hWnd As Integer, ByVal lpClassName As String, ByVal nMaxCount As Integer) As Integer
    Private Declare Function GetWindowThreadProcessId Lib "user32" (ByVal hWnd As Integer, ByRef lpdwProcessId As Integer) As Integer
    Private Const GW_HWNDNEXT As Integer = 2


    Public m_hWndPrevious As Integer
    Public Function EnumerateWindows() As Boolean
        Dim lRetVal As Integer
        lRetVal = EnumWindows(AddressOf EnumWindowsProc, 0)
    End Function
    ''' <summary>
    ''' EnumWindows keeps calling this while it returns non-zero. Returning 0 (False, or no next
    ''' window) stops the walk.
    ''' </summary>
    Public Function EnumWindowsProc(ByVal hWnd As Integer, ByVal lParam As Integer) As Integer
        ' Endless loop counter
        Static m_iCount As Integer
        Dim hWndNext As Integer

        ' Initialize static variable m_iCount, which counts 
        ' the windows we come into contact with
        If m_iCount = 0 Then
            m_hWndPrevious = 0
        ElseIf m_iCount > 1000 Then
            ' Reset the counter
            m_iCount = 0

            ' Stop Enumerating - A VB application can execute an endless loop
            EnumWindowsProc = False
            Exit Function
        End If

        ' Skips a window equal to the one recorded on the previous call.
        If hWnd <> m_hWndPrevious Then
            ' If another instance of our app is running, 
            ' tag the window as ours

            If IsThisApp(hWnd) Then
                Call TagWindow(hWnd)
            End If
        End If

        ' Find next window
        hWndNext = GetWindow(hWnd, GW_HWNDNEXT)

        ' Increment counter
        m_iCount = m_iCount + 1

        If hWndNext <> 0 Then
            ' Store hWnd for next loop
            m_hWndPrevious = hWnd

            ' Return next window
            EnumWindowsProc = hWndNext
        Else
            ' Reset the counter
            m_iCount = 0
        End If
    End Function
    Private Function IsThisApp(ByVal hWnd As Integer) As Boolean
        Dim sClass As String
        Dim lPid As Integer
        Dim mPid As Integer

        ' In a network situation make sure that what we are about
        ' to close was started on this PC and by this user
        ' Retrieve ProcessID
        lPid = GetWindowThreadProcessId(hWnd, mPid)

        sClass = Space(256)

        ' Retrieve window class
        GetClassName(hWnd, sClass, 256)
        sClass = Left$(sClass, InStr(sClass, Chr(0)) - 1)
        ' Only windows of class "OMWindow" are treated as this application's.
        If sClass = "OMWindow" Then
            IsThisApp = True
        End If
    End Function
    Public Sub TagWindow(ByVal hWnd As Integer)
        Dim ltr As Boolean

        ' The property "AlsalioWindow" = 1 marks the window. It can be read back with GetProp.
        ltr = SetProp(hWnd, "AlsalioWindow", 1)
    End Sub
End Module
