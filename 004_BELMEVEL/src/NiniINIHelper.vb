' Wraps one INI file loaded through Nini's IniConfigSource and keeps a current section name, which
' the parameterless GetConfig and RemoveConfig and the two-argument Write act on. Write creates a
' missing section before setting a key. Changes reach the file only through Save unless AutoSave
' is turned on.
Imports Nini.Config

Public Class NiniINIHelper
    Protected source As IniConfigSource
    Dim mConfigName As String
    Public Shadows Property ConfigName() As String
        Get
            Return mConfigName
        End Get
        Set(ByVal Value As String)
            mConfigName = Value
        End Set
    End Property

    Public Property AutoSave() As Boolean
        Get
            Return source.AutoSave
        End Get
        Set(ByVal Value As Boolean)
            source.AutoSave = Value
        End Set
    End Property

#Region " Constructor & Distructor "
    Public Sub New(ByVal filename As String)
        LoadConfigFile(filename)
    End Sub
#End Region

#Region " Functions & Procedures "
    Private Sub LoadConfigFile(ByVal filename As String)
        source = New IniConfigSource(filename)
    End Sub
    ''' <summary>
    ''' Besides returning the section, this makes configName the current section, so later
    ''' parameterless calls act on it.
    ''' </summary>
    Public Function GetConfig(ByVal configName As String) As IConfig
        Me.ConfigName = configName
        Return source.Configs(configName)
    End Function
    Public Function GetConfig() As IConfig
        Return source.Configs(ConfigName)
    End Function
    Public Sub RemoveConfig(ByVal configName As String)
        source.Configs.Remove(configName)
    End Sub
    Public Sub RemoveConfig()
        source.Configs.Remove(ConfigName)
    End Sub
    Public Sub Write(ByVal configName As String, ByVal key As String, ByVal value As Object)
        Me.ConfigName = configName
        Dim config As IConfig = GetConfig()
        ' AddConfig returns the new section, so the key is set on it directly.
        If config Is Nothing Then config = source.AddConfig(configName)
        config.Set(key, value)
    End Sub
    Public Sub Write(ByVal key As String, ByVal value As String)
        Write(ConfigName, key, value)
    End Sub
    Public Sub Save()
        source.Save()
    End Sub

#End Region

End Class
