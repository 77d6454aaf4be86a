Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The start screen and the main window, as the program's start shows them.</summary>
Public Class StartTests

    Private Shared Function FindControl(ByVal parent As Control, ByVal name As String) As Control
        For Each c As Control In parent.Controls
            If c.Name = name Then Return c
            Dim inner As Control = FindControl(c, name)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Private Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Function NewStartScreen() As Form
        Dim t As Type = GetType(MDIMain).Assembly.GetType("BELMEVEL.UI.frmPickATask")
        Return CType(Activator.CreateInstance(t, True), Form)
    End Function

    <Fact>
    Public Sub OpenCompanyOnTheStartScreenChoosesTheMainWindowAndClosesTheScreen()
        Using pick As Form = NewStartScreen()
            pick.Show()
            StartUpWizard.CurrentScreen = pick
            StartUpWizard.NextScreen = Nothing

            Click(FindControl(pick, "lnkOpen"))

            Assert.NotNull(StartUpWizard.NextScreen)
            Assert.Equal(GetType(MDIMain), StartUpWizard.NextScreen.Type)
            Assert.False(pick.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub NewCompanyOnTheStartScreenChoosesTheSetupAssistant()
        Using pick As Form = NewStartScreen()
            pick.Show()
            StartUpWizard.CurrentScreen = pick
            StartUpWizard.NextScreen = Nothing

            Click(FindControl(pick, "lnkNewCompany"))

            Assert.Equal("frmNMTaskWiz", StartUpWizard.NextScreen.Handler)
            Assert.Equal("BELMEVEL.UI.Wizard.SetupAssistant", StartUpWizard.NextScreen.Type.BaseType.FullName)
        End Using
    End Sub

    ''' <summary>The main window under test; Alt+M etc. go through its hot-key handling.</summary>
    Private Class MainWindow
        Inherits MDIMain

        Public Function Press(ByVal keys As Keys) As Boolean
            Dim m As New Message
            Return ProcessCmdKey(m, keys)
        End Function
    End Class

    Private Shared Function MenuOf(ByVal f As Form) As MenuStrip
        Return f.Controls.OfType(Of DevExpress.XtraBars.BarDockControl)().SelectMany(Function(d) d.Controls.OfType(Of MenuStrip)()).First()
    End Function

    Private Shared Function Entry(ByVal items As ToolStripItemCollection, ByVal text As String) As ToolStripMenuItem
        Return items.OfType(Of ToolStripMenuItem)().First(Function(i) i.Text = text)
    End Function

    <Fact>
    Public Sub MainWindowShowsItsMenusAndFileCloseClosesTheActiveScreen()
        Dim main As New MainWindow
        Try
            main.Show()
            Application.DoEvents()
            Dim menu As MenuStrip = MenuOf(main)
            Dim file As ToolStripMenuItem = Entry(menu.Items, "&File")
            Assert.Equal(New String() {"&File", "&View", "&Collaborate", "&Tools", "&Window", "&Help"},
                         menu.Items.OfType(Of ToolStripMenuItem)().Take(6).Select(Function(i) i.Text).ToArray())
            Assert.Contains("E&xit", file.DropDownItems.OfType(Of ToolStripItem)().Select(Function(i) i.Text))

            Dim screen As New Form With {.MdiParent = main}
            screen.Show()
            Entry(file.DropDownItems, "&Close").PerformClick()
            Assert.True(screen.IsDisposed)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AltMOpensTheMastersGalleryInTheMainWindow()
        Dim main As New MainWindow
        Try
            main.Show()
            Application.DoEvents()

            Assert.True(main.Press(Keys.Alt Or Keys.M))

            Assert.Contains(main.MdiChildren, Function(f) TypeOf f Is MasterForm)
            Assert.False(main.Press(Keys.Alt Or Keys.Q))
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub
End Class
