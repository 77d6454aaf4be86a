''' <summary>
''' A print template's settings by name (case-insensitive). Reading a name that is not set gives
''' an empty setting, whose Value is Nothing.
''' </summary>
Public Class TemplateSettings
    Private ReadOnly mSettings As New Dictionary(Of String, TemplateSetting)(StringComparer.OrdinalIgnoreCase)

    Public Function Exists(ByVal name As String) As Boolean
        Return mSettings.ContainsKey(name)
    End Function

    Default Public ReadOnly Property Item(ByVal name As String) As TemplateSetting
        Get
            Dim setting As TemplateSetting = Nothing
            If mSettings.TryGetValue(name, setting) Then Return setting
            Return New TemplateSetting
        End Get
    End Property

    ''' <summary>Sets the named setting's value.</summary>
    Public Sub SetValue(ByVal name As String, ByVal value As Object)
        If Not mSettings.ContainsKey(name) Then mSettings(name) = New TemplateSetting
        mSettings(name).Value = value
    End Sub
End Class
