' Supplies a report plug-in with a fixed name, description, category and window, then drives the
' main window to show that Tools > Plug-ins lists it and opens it. The command fills the private
' mnuPluginReports context menu. Its entry carries the plug-in's description as a tooltip and,
' when clicked, shows the plug-in's window as a child of the main window.
Imports BELMEVEL.UI

''' <summary>A report plug-in, as an assembly in the program's folder supplies one.</summary>
Public Class AgentCommissionReport
    Implements BELMEVEL.Reports.ICustomReport

    Public Function ReportSection() As BELMEVEL.Reports.enReportCategory Implements BELMEVEL.Reports.ICustomReport.ReportSection
        Return BELMEVEL.Reports.enReportCategory.Accounting
    End Function
    ''' <summary>
    ''' The entry's text in the plug-ins menu, which the test looks up.
    ''' </summary>
    Public Function GetReportDisplayName() As String Implements BELMEVEL.Reports.ICustomReport.GetReportDisplayName
        Return "Agent Commission"
    End Function
    ''' <summary>
    ''' Shown as the menu entry's tooltip.
    ''' </summary>
    Public Function GetReportDescription() As String Implements BELMEVEL.Reports.ICustomReport.GetReportDescription
        Return "Commission earned by each agent"
    End Function
    Public Function SetOptionsBeforeDisplay() As Boolean Implements BELMEVEL.Reports.ICustomReport.SetOptionsBeforeDisplay
        Return True
    End Function
    Public Function GetReportWindow() As Form Implements BELMEVEL.Reports.ICustomReport.GetReportWindow
        ' The window's title is how the test finds the opened child.
        Return New Form With {.Text = "Agent Commission"}
    End Function
    Public Function UniqueID() As String Implements BELMEVEL.Reports.ICustomReport.UniqueID
        Return "AgentCommission"
    End Function
    Public Sub ShowCutomizeWindow() Implements BELMEVEL.Reports.ICustomReport.ShowCutomizeWindow
    End Sub
End Class

''' <summary>Report plug-ins: Tools > Plug-ins lists the plug-ins found beside the program and opens the one chosen.</summary>
Public Class PluginTests
    <Fact>
    Public Sub ToolsPlugInsListsThePlugInReportsAndOpensTheChosenOne()
        ' The shared main window; Finally hides and disposes it whatever the test's outcome.
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            ' The menu strip sits inside a bar dock control rather than directly on the form, so
            ' it is searched for there.
            Dim tools As ToolStripMenuItem = main.Controls.OfType(Of DevExpress.XtraBars.BarDockControl)().SelectMany(Function(d) d.Controls.OfType(Of MenuStrip)()).First().Items.OfType(Of ToolStripMenuItem)().First(Function(i) i.Text = "&Tools")
            tools.DropDownItems.OfType(Of ToolStripMenuItem)().First(Function(i) i.Text = "Plug-ins").PerformClick()

            Dim menu As ContextMenuStrip = CType(ScreenDriving.Field(main, "mnuPluginReports"), ContextMenuStrip)
            ' Single fails if the plug-in is listed twice or not at all.
            Dim entry As ToolStripItem = menu.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Agent Commission")
            Assert.Equal("Commission earned by each agent", entry.ToolTipText)
            menu.Close()
            entry.PerformClick()
            Assert.Contains(main.MdiChildren, Function(f) f.Text = "Agent Commission")
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub
End Class
