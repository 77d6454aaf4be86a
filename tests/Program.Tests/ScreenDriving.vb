Imports System.Reflection

''' <summary>How the tests drive a screen: its keys and its controls, as the user would reach them.</summary>
Public Module ScreenDriving
    ''' <summary>Presses keys on screen f (its ProcessCmdKey, as the keyboard does).</summary>
    Public Sub Press(ByVal f As Form, ByVal keys As Keys)
        f.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {New Message, keys})
    End Sub

    ''' <summary>The member name (a control's WithEvents property or a field) of owner, looked up from its own class down to its bases.</summary>
    Public Function Field(ByVal owner As Object, ByVal name As String) As Object
        Dim t As Type = owner.GetType()
        Do
            Dim p As PropertyInfo = t.GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(owner)
            Dim fi As FieldInfo = t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            If fi IsNot Nothing Then Return fi.GetValue(owner)
            t = t.BaseType
        Loop While t IsNot Nothing
        Return Nothing
    End Function

    ''' <summary>Runs act with company open as the program's instance; HomeCo is the company again after.</summary>
    Public Sub WithCompany(ByVal act As Action, Optional ByVal company As String = "HomeCo")
        Dim companies As New BELMEVEL.CompanyCollection
        companies.OpenCompany(company, True)
        BELMEVEL.Singleton.BELMEVELInstance = New BELMEVEL.TPlusPlusInstance(companies)
        Try
            act()
        Finally
            BELMEVEL.Singleton.BELMEVELInstance = Nothing
            companies.Dispose()
            BELMEVEL.gCompany.Database = "HomeCo"
        End Try
    End Sub

    ''' <summary>Runs test in the main window of company, shown first unless show is False; the window is disposed after.</summary>
    Public Sub WithMain(ByVal test As Action(Of BELMEVEL.UI.MDIMain), Optional ByVal company As String = "HomeCo", Optional ByVal show As Boolean = True)
        WithCompany(Sub()
                        Dim main As BELMEVEL.UI.MDIMain = BELMEVEL.UI.MDIMain.DefInstance
                        Try
                            If show Then
                                main.Show()
                                Application.DoEvents()
                            End If
                            test(main)
                        Finally
                            main.Hide()
                            main.Dispose()
                        End Try
                    End Sub, company)
    End Sub

    ''' <summary>Opens the master of window ID sWID in the main window of company, as the masters gallery does, and hands its screen to use.</summary>
    Public Sub OnMaster(ByVal sWID As String, ByVal use As Action(Of Form), Optional ByVal company As String = "HomeCo")
        WithMain(Sub(main)
                     Call New BELMEVEL.Masters.MasterFactory().Show(sWID)
                     Dim t As Type = BELMEVEL.Masters.MasterFactory.GetFormType(sWID)
                     Dim f As Form = main.MdiChildren.Single(Function(x) x.GetType() Is t)
                     Application.DoEvents()
                     use(f)
                 End Sub, company)
    End Sub

    ''' <summary>Runs action while a timer hands each modal window that opens meanwhile to answer (again on each tick while it stays open).</summary>
    Public Sub Answering(ByVal answer As Action(Of Form), ByVal action As Action)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim d As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                               If d IsNot Nothing Then answer(d)
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
    End Sub

    ''' <summary>Presses keys on f, answering Yes to every question (or message) it shows meanwhile.</summary>
    Public Sub PressYes(ByVal f As Form, ByVal keys As Keys)
        Answering(Sub(q) q.DialogResult = DialogResult.Yes, Sub() Press(f, keys))
    End Sub

    ''' <summary>Runs action, typing each of answers into the input boxes it opens (OK) and closing the message boxes.</summary>
    Public Sub Answering(ByVal answers As Queue(Of String), ByVal action As Action)
        Answering(Sub(box)
                      If answers.Count = 0 Then box.Close() : Return
                      box.Controls.OfType(Of TextBox)().Single().Text = answers.Dequeue()
                      CType(box.AcceptButton, Button).PerformClick()
                  End Sub, action)
    End Sub

    ''' <summary>The main window's menu entry at path (captions from the menu bar down).</summary>
    Public Function MenuEntry(ByVal main As Form, ByVal ParamArray path() As String) As ToolStripMenuItem
        Dim items As ToolStripItemCollection = main.Controls.OfType(Of DevExpress.XtraBars.BarDockControl)().SelectMany(Function(d) d.Controls.OfType(Of MenuStrip)()).First().Items
        Dim entry As ToolStripMenuItem = Nothing
        For Each text As String In path
            entry = items.OfType(Of ToolStripMenuItem)().First(Function(i) i.Text = text)
            items = entry.DropDownItems
        Next
        Return entry
    End Function

    ''' <summary>Opens the gallery window TGallery by its keys (Alt+M, Alt+T, Alt+R) and activates its entry, as a double-click does.</summary>
    Public Sub OpenGalleryEntry(Of TGallery As Form)(ByVal main As Form, ByVal keys As Keys, ByVal entry As String)
        Press(main, keys)
        Dim list As ListView = main.MdiChildren.OfType(Of TGallery)().Single().Controls.OfType(Of ListView)().Single()
        list.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = entry).Selected = True
        GetType(ListView).GetMethod("OnItemActivate", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, New Object() {EventArgs.Empty})
    End Sub
End Module
