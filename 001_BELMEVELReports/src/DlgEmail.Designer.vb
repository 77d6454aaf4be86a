Partial Class DlgEmail
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MainFrameBarManager1 As Syncfusion.Windows.Forms.Tools.XPMenus.MainFrameBarManager
    Friend WithEvents Bar1 As Syncfusion.Windows.Forms.Tools.XPMenus.Bar
    Friend WithEvents BarItem1 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents BarItem2 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents txtBody As Landevel.UI.XpTextBox
    Friend WithEvents txtCc As Landevel.UI.XpTextBox
    Friend WithEvents txtSubject As Landevel.UI.XpTextBox
    Friend WithEvents AutoCompleteEmail As Syncfusion.Windows.Forms.Tools.AutoComplete
    Friend WithEvents AutoCompleteSubject As Syncfusion.Windows.Forms.Tools.AutoComplete
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents BarItem3 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents BarItem4 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents BarItem5 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents BarItem6 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents BarItem7 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents DropDownBarItem1 As Syncfusion.Windows.Forms.Tools.XPMenus.DropDownBarItem
    Friend WithEvents BarItem8 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents cboTo As BELMEVEL.UI.Controls.AutoCompleteCombo

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgEmail))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtBody = New Landevel.UI.XpTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCc = New Landevel.UI.XpTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSubject = New Landevel.UI.XpTextBox()
        Me.MainFrameBarManager1 = New Syncfusion.Windows.Forms.Tools.XPMenus.MainFrameBarManager(Me.components)
        Me.Bar1 = New Syncfusion.Windows.Forms.Tools.XPMenus.Bar()
        Me.BarItem1 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem()
        Me.BarItem2 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem()
        Me.BarItem3 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem()
        Me.BarItem4 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem()
        Me.BarItem5 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem()
        Me.BarItem6 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem()
        Me.BarItem7 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem()
        Me.DropDownBarItem1 = New Syncfusion.Windows.Forms.Tools.XPMenus.DropDownBarItem()
        Me.BarItem8 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem()
        Me.AutoCompleteEmail = New Syncfusion.Windows.Forms.Tools.AutoComplete()
        Me.AutoCompleteSubject = New Syncfusion.Windows.Forms.Tools.AutoComplete()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.cboTo = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.cboTo)
        Me.Panel1.Controls.Add(Me.txtBody)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtCc)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtSubject)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        '
        'txtBody
        '
        Me.txtBody.AcceptsReturn = True
        Me.txtBody.AdjustSelectionWhenLostFocus = True
        Me.txtBody.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtBody.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBody.MaximumLength = 0
        resources.ApplyResources(Me.txtBody, "txtBody")
        Me.txtBody.Name = "txtBody"
        Me.txtBody.ReadOnly = False
        Me.txtBody.SelectionLength = 0
        Me.txtBody.SelectionStart = 0
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'txtCc
        '
        resources.ApplyResources(Me.txtCc, "txtCc")
        Me.txtCc.Name = "txtCc"
        '
        'Label2
        '
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'txtSubject
        '
        resources.ApplyResources(Me.txtSubject, "txtSubject")
        Me.txtSubject.Name = "txtSubject"
        '
        'MainFrameBarManager1
        '
        Me.MainFrameBarManager1.Bars.AddRange(New Syncfusion.Windows.Forms.Tools.XPMenus.Bar() {Me.Bar1})
        Me.MainFrameBarManager1.Form = Me
        '
        'Bar1
        '
        Me.Bar1.BarName = "Bar1"
        Me.Bar1.Images = Me.ImageList1
        Me.Bar1.Items.AddRange(New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem() {Me.BarItem1, Me.BarItem2, Me.DropDownBarItem1})
        resources.ApplyResources(Me.Bar1, "Bar1")
        '
        'BarItem1
        '
        Me.BarItem1.ImageListIndex = 0
        Me.BarItem1.Text = "Send"
        '
        'BarItem2
        '
        Me.BarItem2.ImageIndex = 0
        Me.BarItem2.ImageListIndex = 1
        Me.BarItem2.Text = "Cancel"
        '
        'BarItem3
        '
        Me.BarItem3.BarName = ""
        Me.BarItem3.ImageIndex = 0
        resources.ApplyResources(Me.BarItem3, "BarItem3")
        '
        'BarItem4
        '
        Me.BarItem4.BarName = ""
        Me.BarItem4.ImageIndex = 0
        resources.ApplyResources(Me.BarItem4, "BarItem4")
        '
        'BarItem5
        '
        Me.BarItem5.BarName = ""
        Me.BarItem5.ImageIndex = 0
        resources.ApplyResources(Me.BarItem5, "BarItem5")
        '
        'BarItem6
        '
        Me.BarItem6.BarName = ""
        Me.BarItem6.ImageIndex = 0
        resources.ApplyResources(Me.BarItem6, "BarItem6")
        '
        'BarItem7
        '
        Me.BarItem7.BarName = ""
        Me.BarItem7.ImageIndex = 0
        resources.ApplyResources(Me.BarItem7, "BarItem7")
        '
        'DropDownBarItem1
        '
        Me.DropDownBarItem1.BarName = ""
        Me.DropDownBarItem1.ImageIndex = 0
        Me.DropDownBarItem1.Items.AddRange(New Syncfusion.Windows.Forms.Tools.XPMenus.BaseItem() {Me.BarItem3, Me.BarItem4, Me.BarItem5, Me.BarItem6, Me.BarItem7, Me.BarItem8})
        resources.ApplyResources(Me.DropDownBarItem1, "DropDownBarItem1")
        '
        'BarItem8
        '
        Me.BarItem8.BarName = ""
        Me.BarItem8.ImageIndex = 0
        resources.ApplyResources(Me.BarItem8, "BarItem8")
        '
        'AutoCompleteEmail
        '
        resources.ApplyResources(Me.AutoCompleteEmail, "AutoCompleteEmail")
        '
        'AutoCompleteSubject
        '
        resources.ApplyResources(Me.AutoCompleteSubject, "AutoCompleteSubject")
        '
        'StatusBar1
        '
        resources.ApplyResources(Me.StatusBar1, "StatusBar1")
        Me.StatusBar1.Name = "StatusBar1"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = CType(resources.GetObject("ImageList1.ImageSize"), System.Drawing.Size)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'cboTo
        '
        Me.cboTo.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        resources.ApplyResources(Me.cboTo, "cboTo")
        Me.cboTo.Name = "cboTo"
        Me.cboTo.RowMember = Nothing
        '
        'DlgEmail
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "DlgEmail"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
