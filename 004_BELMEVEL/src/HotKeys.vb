''' <summary>
''' The program's hot keys: screens that show hot-key hints listen to ChangeHotKeys to refresh
''' them when the hot keys change.
''' </summary>
Public Class HotKeys
    Public Shared Event ChangeHotKeys()
End Class
