Namespace Global.BELMEVEL.Reports
    ''' <summary>
    ''' Marks a class as a report add-in: its title, description, kind ("SmartList"), the section it
    ''' is filed under (Masters, Vouchers, Pivot, Contacts...), its fixed identifier, version and
    ''' company.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=False, Inherited:=False)>
    Public Class ReportAddInAttribute
        Inherits Attribute

        Public ReadOnly Property Title As String
        Public ReadOnly Property Description As String
        Public ReadOnly Property Kind As String
        Public ReadOnly Property Section As String
        Public ReadOnly Property ID As String
        Public ReadOnly Property Version As String
        Public ReadOnly Property Company As String

        Public Sub New(ByVal title As String, ByVal description As String, ByVal kind As String, ByVal section As String, ByVal id As String, ByVal version As String, ByVal company As String)
            Me.Title = title
            Me.Description = description
            Me.Kind = kind
            Me.Section = section
            Me.ID = id
            Me.Version = version
            Me.Company = company
        End Sub

        ''' <summary>
        ''' A copy of another add-in attribute, for the kind-specific attributes.
        ''' </summary>
        Protected Sub New(ByVal source As ReportAddInAttribute)
            Me.New(source.Title, source.Description, source.Kind, source.Section, source.ID, source.Version, source.Company)
        End Sub
    End Class
End Namespace
