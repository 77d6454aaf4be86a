Namespace UI
    ''' <summary>
    ''' The main window's container of the reports gallery (books, final accounts, inventory, statutory...): one shared window, or a new one per screen when
    ''' ShowMultipleWindow is set (Window > Open in Multiple Windows).
    ''' </summary>
    Public Class ReportForm
        Inherits Form

        Private Shared m_DefInstance As ReportForm

        ''' <summary>Open each screen in its own window instead of reusing this one.</summary>
        Public ShowMultipleWindow As Boolean

        Private WithEvents lvReports As New ListView With {.Dock = DockStyle.Fill, .View = View.List, .MultiSelect = False, .Sorting = SortOrder.Ascending}

        ''' <summary>Lists every report window of the reports part, whatever its name (ReportsFactory opens report X as its window frmX or X), not a base window others build on.</summary>
        Public Sub New()
            Text = "Reports"
            Controls.Add(lvReports)
            Dim types As Type() = GetType(BELMEVEL.Reports.ReportsFactory).Assembly.GetTypes()
            For Each t As Type In types
                If Not t.IsAbstract AndAlso GetType(IReportForm).IsAssignableFrom(t) AndAlso Not types.Any(Function(x) x.BaseType Is t) Then lvReports.Items.Add(If(t.Name.StartsWith("frm"), t.Name.Substring(3), t.Name))
            Next
        End Sub

        ''' <summary>Opens the chosen report over its saved options (double click or Enter).</summary>
        Private Sub lvReports_ItemActivate(ByVal sender As Object, ByVal e As EventArgs) Handles lvReports.ItemActivate
            If lvReports.SelectedItems.Count = 0 Then Exit Sub
            Call New BELMEVEL.Reports.ReportsFactory().ShowReport(lvReports.SelectedItems(0).Text, Nothing)
        End Sub

        Public Shared Property DefInstance() As ReportForm
            Get
                If m_DefInstance Is Nothing OrElse m_DefInstance.IsDisposed Then m_DefInstance = New ReportForm
                Return m_DefInstance
            End Get
            Set(ByVal value As ReportForm)
                m_DefInstance = value
            End Set
        End Property
    End Class
End Namespace
