Namespace Global.BELMEVEL.Reports
    ''' <summary>
    ''' The kind of a smart-list view (Default, the value of a new variable, Grid, Chart), and the
    ''' smart lists that can be shown: each list add-in of this part is a view, named by its add-in
    ''' title. A list saved with SaveSmartList is the one loadView returns for its name afterwards.
    ''' </summary>
    Public Structure SmartListViews
        Public Shared ReadOnly [Default] As New SmartListViews(0)
        Public Shared ReadOnly Grid As New SmartListViews(1)
        Public Shared ReadOnly Chart As New SmartListViews(2)

        Private Shared ReadOnly saved As New Dictionary(Of String, ISmartListReport)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly kind As Integer

        Private Sub New(ByVal kind As Integer)
            Me.kind = kind
        End Sub

        Public Overrides Function ToString() As String
            Return {"Default", "Grid", "Chart"}(kind)
        End Function

        Public Shared Operator =(ByVal a As SmartListViews, ByVal b As SmartListViews) As Boolean
            Return a.kind = b.kind
        End Operator

        Public Shared Operator <>(ByVal a As SmartListViews, ByVal b As SmartListViews) As Boolean
            Return a.kind <> b.kind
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
    End Structure
End Namespace
