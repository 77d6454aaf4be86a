''' <summary>
''' Event data raised when a master record is saved, identifying the window and the save mode.
''' </summary>
Public Class MasterSaveEventArgs
    Inherits EventArgs

    Public WindowID As String
    Public Mode As eSaveModeType
    Public ID As Integer
    ''' <summary>The master saved, the list it is shown under, the value that list had, and the new name.</summary>
    Public MasterName As String
    Public UnderView As String
    Public ChangeAgent As String
    Public NewValue As String
    ''' <summary>Set when the save was cancelled; the after-save steps then do nothing.</summary>
    Public Cancel As Boolean
    ''' <summary>The kind of row the save made (a new master or a changed one).</summary>
    Public TransactionType As eSaveModeType

    Public Sub New()
    End Sub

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
