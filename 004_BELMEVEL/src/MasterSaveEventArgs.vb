''' <summary>
''' Event data raised when a master record is saved, identifying the window and the save mode.
''' </summary>
Public Class MasterSaveEventArgs
    Inherits EventArgs

    Public WindowID As String
    Public Mode As eSaveModeType
    Public ID As Integer

    Public Sub New(ByVal sWindowID As String, ByVal eMode As eSaveModeType)
        WindowID = sWindowID
        Mode = eMode
    End Sub

    Public Sub New(ByVal sWindowID As String, ByVal eMode As eSaveModeType, ByVal iID As Integer)
        ' Chains to the two-argument constructor, so WindowID and Mode are set the same way in
        ' both overloads.
        MyClass.New(sWindowID, eMode)
        ID = iID
    End Sub

End Class
