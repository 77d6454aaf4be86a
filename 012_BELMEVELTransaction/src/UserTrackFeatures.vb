''' <summary>Per-user settings of the screens, kept for the session.</summary>
Public Module UserTrackFeatures
    Private ReadOnly values As New Dictionary(Of String, Object)

    ''' <summary>The setting's value; defaultValue when it was never set.</summary>
    Public Function ReadSetting(ByVal setting As [Enum], ByVal defaultValue As Object) As Object
        Dim v As Object = Nothing
        If values.TryGetValue(setting.ToString(), v) Then Return v
        Return defaultValue
    End Function

    ''' <summary>Stores the setting's value.</summary>
    Public Sub UpdateVal(ByVal setting As [Enum], ByVal value As Object)
        values(setting.ToString()) = value
    End Sub
End Module
