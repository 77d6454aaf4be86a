' Covers the start screen and the main window. The start screen type is found by name and created
' with Activator, which allows a non-public constructor. Those tests reset StartUpWizard's current
' and next screens, click a link by invoking the protected Control.OnClick, and read which screen
' the wizard should open next. The main window tests use a subclass that exposes the protected
' ProcessCmdKey, so hot keys can be sent without a keyboard, and they find menu items by their
' text. A second class steps the setup assistant forward and back, reading the current page from
' the form's Tag.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The start screen and the main window, as the program's start shows them.</summary>
Public Class StartTests

    ''' <summary>
    ''' Searches depth-first and returns the first control with the given name. Each child is
    ''' checked before its own descendants, and the function returns Nothing when no control
    ''' matches.
    ''' </summary>
    Private Shared Function FindControl(ByVal parent As Control, ByVal name As String) As Control
        For Each c As Control In parent.Controls
            If c.Name = name Then Return c
            Dim inner As Control = FindControl(c, name)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Private Shared Sub Click(ByVal c As Control)
        ' OnClick is protected, so it is reached through reflection; it raises Click without
        ' needing the control focused or on screen.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Function NewStartScreen() As Form
        ' Looked up in the assembly that defines MDIMain; passing True to CreateInstance allows a
        ' non-public constructor.
        Dim t As Type = GetType(MDIMain).Assembly.GetType("BELMEVEL.UI.frmPickATask")
        Return CType(Activator.CreateInstance(t, True), Form)
    End Function

    <Fact>
    Public Sub OpenCompanyOnTheStartScreenChoosesTheMainWindowAndClosesTheScreen()
        Using pick As Form = NewStartScreen()
            pick.Show()
            StartUpWizard.CurrentScreen = pick
            ' The link handlers write this shared static state. Clearing NextScreen first
            ' guarantees that the assertion sees a value set by this click.
            StartUpWizard.NextScreen = Nothing

            Click(FindControl(pick, "lnkOpen"))

            Assert.NotNull(StartUpWizard.NextScreen)
            Assert.Equal(GetType(MDIMain), StartUpWizard.NextScreen.Type)
            ' Choosing a task also hides the start screen.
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
            ' Only the base type is compared, so the chosen screen may be any subclass of the
            ' setup assistant.
            Assert.Equal("BELMEVEL.UI.Wizard.SetupAssistant", StartUpWizard.NextScreen.Type.BaseType.FullName)
        End Using
    End Sub

    ''' <summary>The main window under test; Alt+M etc. go through its hot-key handling.</summary>
    Private Class MainWindow
        Inherits MDIMain

        ''' <summary>
        ''' Sends an empty Message with the key chord. The result is ProcessCmdKey's answer: True
        ''' when the key was handled.
        ''' </summary>
        Public Function Press(ByVal keys As Keys) As Boolean
            Dim m As New Message
            Return ProcessCmdKey(m, keys)
        End Function
    End Class

    Private Shared Function MenuOf(ByVal f As Form) As MenuStrip
        ' The menu strip lives inside a bar dock control; First throws if no dock holds a menu
        ' strip.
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
            ' The first six top-level menus must appear in this order; Take(6) allows further
            ' items after them.
            Assert.Equal(New String() {"&File", "&View", "&Collaborate", "&Tools", "&Window", "&Help"},
                         menu.Items.OfType(Of ToolStripMenuItem)().Take(6).Select(Function(i) i.Text).ToArray())
            Assert.Contains("E&xit", file.DropDownItems.OfType(Of ToolStripItem)().Select(Function(i) i.Text))

            ' Any MDI child works here: File > Close must dispose the active one.
            Dim screen As New Form With {.MdiParent = main}
            screen.Show()
            Entry(file.DropDownItems, "&Close").PerformClick()
            Assert.True(screen.IsDisposed)

            Dim toolbar As Control = main.Controls.Find("MoneyToolbar", True).First()
            ' One click on the top-level toolbar entry must hide a toolbar that starts visible.
            Entry(menu.Items, "Show/Hide Toolbar").PerformClick()
            Assert.False(toolbar.Visible)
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

            ' Alt+M must be reported as handled and must leave a MasterForm among the children.
            Assert.True(main.Press(Keys.Alt Or Keys.M))

            Assert.Contains(main.MdiChildren, Function(f) TypeOf f Is MasterForm)
            ' The screens open in the window's MDI area, which lies in front of the side panels.
            Assert.IsType(Of MdiClient)(main.Controls(0))
            ' An unbound chord such as Alt+Q must be reported as not handled.
            Assert.False(main.Press(Keys.Alt Or Keys.Q))
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TheMainWindowFitsTheScreenAndKeepsTheKeysAndItsCaptionWhenTheLastWindowCloses()
        Dim main As New MainWindow
        Try
            main.Show()
            Application.DoEvents()
            ' The window bounds must fit inside the working area of the screen it is on; the
            ' failure message shows the bounds.
            Assert.True(Screen.FromControl(main).WorkingArea.Contains(main.Bounds), main.Bounds.ToString())

            main.Press(Keys.Alt Or Keys.M)
            Dim masters As Form = main.MdiChildren.OfType(Of MasterForm)().Single()
            ' While a child is open, the main caption ends with " - " followed by the child's
            ' caption.
            Assert.EndsWith(" - " & masters.Text, main.Text)
            masters.Close()
            Application.DoEvents()
            ' No window is left: the keys still reach the main window, whose caption names none.
            Assert.True(main.ContainsFocus)
            Assert.DoesNotContain(masters.Text, main.Text)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub
End Class

''' <summary>The setup assistant a new company starts with.</summary>
Public Class SetupAssistantTests

    Private Shared Sub ClickButton(ByVal f As Form, ByVal name As String)
        ' Uses First, not Single, so if the name is duplicated the first control found is clicked.
        Dim b As Control = f.Controls.Find(name, True).First()
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub NextGoesFromTheFirstPageToTheCompanyDetailsAndBackReturns()
        Dim t As Type = GetType(MDIMain).Assembly.GetType("BELMEVEL.UI.Wizard.SetupAssistant")
        Using wizard As Form = CType(Activator.CreateInstance(t, True), Form)
            wizard.Show()
            Application.DoEvents()
            ' The wizard keeps its current page object in Tag, and the page is identified by its
            ' type name.
            Assert.Equal("CompanySelect", wizard.Tag.GetType().Name)

            ClickButton(wizard, "ButtonNext")
            Assert.Equal("frmPage2", wizard.Tag.GetType().Name)
            Assert.Equal("Create a new company", wizard.Text)

            ' The page validates before any move: a company name and a state are required.
            wizard.Controls.Find("txtCompanyName", True).First().Text = "Acme Traders"
            ' Typed as Object, so EditValue is set through late binding without naming the
            ' control's type.
            Dim state As Object = wizard.Controls.Find("cboStateCode", True).First()
            state.EditValue = 27
            ' Back must return to the first page even after the page's fields have been filled.
            ClickButton(wizard, "ButtonBack")
            Assert.Equal("CompanySelect", wizard.Tag.GetType().Name)
        End Using
    End Sub
End Class
