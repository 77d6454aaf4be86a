Namespace Global.BELMEVEL.Reports
    ''' <summary>
    ''' The kind of a smart-list view (Default, Grid, Chart), and the smart lists that can be
    ''' shown: each list add-in of this part is a view, named by its add-in title. A list saved
    ''' with SaveSmartList is the one loadView returns for its name afterwards.
    ''' </summary>
    Public NotInheritable Class SmartListViews
        Public Shared ReadOnly [Default] As New SmartListViews("Default")
        Public Shared ReadOnly Grid As New SmartListViews("Grid")
        Public Shared ReadOnly Chart As New SmartListViews("Chart")

        Private Shared ReadOnly saved As New Dictionary(Of String, ISmartListReport)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly kind As String

        Private Sub New(ByVal kind As String)
            Me.kind = kind
        End Sub

        Public Overrides Function ToString() As String
            Return kind
        End Function

        Public Shared Operator =(ByVal a As SmartListViews, ByVal b As SmartListViews) As Boolean
            Return Object.ReferenceEquals(a, b)
        End Operator

        Public Shared Operator <>(ByVal a As SmartListViews, ByVal b As SmartListViews) As Boolean
            Return Not Object.ReferenceEquals(a, b)
        End Operator

        Private Shared Function ListTypes() As List(Of Type)
            Return ReportFactory.GetAddIns(GetType(SmartListViews).Assembly, GetType(ISmartListReport))
        End Function

        Private Shared Function TitleOf(ByVal t As Type) As String
            Return ReportFactory.GetAddInAttribute(t).SmartList.Title
        End Function

        ''' <summary>
        ''' One table, column ViewName: the titles of the smart lists, in title order.
        ''' </summary>
        Public Shared Function getViewNames() As DataSet
            Dim ds As New DataSet
            Dim dt = ds.Tables.Add("Views")
            dt.Columns.Add("ViewName", GetType(String))
            For Each t In ListTypes()
                dt.Rows.Add(TitleOf(t))
            Next
            Return ds
        End Function

        ''' <summary>
        ''' The smart list of that title: the one last saved, else a new instance; Nothing when no
        ''' list has that title.
        ''' </summary>
        Public Shared Function loadView(ByVal name As String) As ISmartListReport
            If saved.ContainsKey(name) Then Return saved(name)
            Dim t = ListTypes().FirstOrDefault(Function(x) String.Equals(TitleOf(x), name, StringComparison.OrdinalIgnoreCase))
            If t Is Nothing Then Return Nothing
            Return DirectCast(Activator.CreateInstance(t), ISmartListReport)
        End Function

        ''' <summary>
        ''' Keeps the list (with its layout) as the one loadView returns for its title.
        ''' </summary>
        Public Shared Sub SaveSmartList(ByVal r As ISmartListReport)
            If r Is Nothing Then Exit Sub
            Dim a = ReportFactory.GetAddInAttribute(r.GetType).SmartList
            If a IsNot Nothing Then saved(a.Title) = r
        End Sub
    End Class
End Namespace
