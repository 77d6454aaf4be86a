Imports Nini.Config

''' <summary>
''' Wraps a Nini XmlConfigSource. The overloads without a section name act on the section last
''' stored in ConfigName, whether it was set directly, by GetConfig(name) or by Write(name, ...).
''' </summary>
Public Class NiniHelper
    Protected source As XmlConfigSource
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

    ''' <summary>
    ''' Settings of a derived settings class: kept in "(class name).xml" in the program's folder
    ''' (made empty when missing), in the section named after the class; sSetting gives the value
    ''' set with AddDefault while none is stored.
    ''' </summary>
    Public Sub New()
        Dim filename As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Me.GetType().Name & ".xml")
        If Not IO.File.Exists(filename) Then IO.File.WriteAllText(filename, "<Nini />")
        LoadConfigFile(filename)
        ConfigName = Me.GetType().Name
    End Sub
#End Region

    Private ReadOnly mDefaults As New Dictionary(Of String, Object)

    ''' <summary>The value sSetting gives for key while none is stored.</summary>
    Protected Sub AddDefault(ByVal key As String, ByVal value As Object)
        mDefaults(key) = value
    End Sub

    ''' <summary>A setting of the current section (its default while unset); setting it stores and saves it.</summary>
    Protected Property sSetting(ByVal key As String) As Object
        Get
            Dim config As IConfig = source.Configs(ConfigName)
            If config IsNot Nothing AndAlso config.Contains(key) Then Return config.Get(key)
            Dim value As Object = Nothing
            mDefaults.TryGetValue(key, value)
            Return value
        End Get
        Set(ByVal value As Object)
            If source.Configs(ConfigName) Is Nothing Then source.Configs.Add(ConfigName)
            source.Configs(ConfigName).Set(key, value)
            source.Save()
        End Set
    End Property

#Region " Functions & Procedures "
    Private Sub LoadConfigFile(ByVal filename As String)
        source = New XmlConfigSource(filename)
    End Sub
    Public Function GetConfig(ByVal configName As String) As IConfig
        ' Remembering the name here lets later calls to GetConfig(), Write(key, value) and
        ' RemoveConfig() reach the same section.
        Me.ConfigName = configName
        Return source.Configs(configName)
    End Function
    Public Function GetConfig() As IConfig
        Return source.Configs(ConfigName)
    End Function
    ''' <summary>The text stored under key in the section (Nothing when there is none).</summary>
    Public Function Read(ByVal section As String, ByVal key As String) As String
        Dim config As IConfig = source.Configs(section)
        If config Is Nothing Then Return Nothing
        Return config.Get(key)
    End Function
    ''' <summary>The whole number stored under key in the section (0 when none).</summary>
    Public Function ReadInt32(ByVal section As String, ByVal key As String) As Integer
        Return CInt(Val(Read(section, key)))
    End Function
    ''' <summary>Whether "True" is stored under key in the section.</summary>
    Public Function ReadBoolean(ByVal section As String, ByVal key As String) As Boolean
        Return String.Equals(Read(section, key), "True", StringComparison.OrdinalIgnoreCase)
    End Function
    ''' <summary>The number stored under key in the section (0 when none).</summary>
    Public Function ReadDecimal(ByVal section As String, ByVal key As String) As Decimal
        Dim value As Decimal
        Decimal.TryParse(Read(section, key), value)
        Return value
    End Function
    Public Sub RemoveConfig(ByVal configName As String)
        source.Configs.Remove(configName)
    End Sub
    Public Sub RemoveConfig()
        source.Configs.Remove(ConfigName)
    End Sub
    Public Sub Write(ByVal configName As String, ByVal key As String, ByVal value As Object)
        ' GetConfig() on the next line reads ConfigName, so it has to be set first.
        Me.ConfigName = configName
        If GetConfig() Is Nothing Then source.AddConfig(ConfigName)
        GetConfig().Set(key, value)
    End Sub
    Public Sub Write(ByVal key As String, ByVal value As String)
        If GetConfig() Is Nothing Then source.AddConfig(ConfigName)
        GetConfig().Set(key, value)
    End Sub
    Public Sub Save()
        source.Save()
    End Sub

#End Region

End Class
