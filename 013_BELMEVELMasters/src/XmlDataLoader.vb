''' <summary>
''' Screen settings kept in XML beside the program (ScreenSettings.xml):
''' &lt;Screens&gt;&lt;Form Type="..."&gt;&lt;Control Name="..." TabCycle="..."/&gt;&lt;/Form&gt;&lt;/Screens&gt;.
''' </summary>
Public NotInheritable Class XmlDataLoader
    Private Shared mInstance As XmlDataLoader
    Private ReadOnly mSettings As XDocument

    Private Sub New()
        Dim file As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ScreenSettings.xml")
        If IO.File.Exists(file) Then mSettings = XDocument.Load(file)
    End Sub

    Public Shared ReadOnly Property Instance() As XmlDataLoader
        Get
            If mInstance Is Nothing Then mInstance = New XmlDataLoader()
            Return mInstance
        End Get
    End Property

    ''' <summary>The tab cycle set for the control of that screen; Nothing when none is set.</summary>
    Public Function GetTabCycleForControl(ByVal controlName As String, ByVal formType As Type) As Object
        If mSettings Is Nothing Then Return Nothing
        Dim ctl As XElement = (From f In mSettings.Root.Elements("Form") Where f.@Type = formType.FullName
                               From c In f.Elements("Control") Where c.@Name = controlName Select c).FirstOrDefault()
        If ctl Is Nothing Then Return Nothing
        Return ctl.@TabCycle
    End Function
End Class
