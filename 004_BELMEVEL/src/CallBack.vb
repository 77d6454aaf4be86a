''' <summary>
''' The window-enumeration callback EnumWindows calls for each top-level window (modEnumWind).
''' </summary>
Public Delegate Function CallBack(ByVal hWnd As Integer, ByVal lParam As Integer) As Integer
