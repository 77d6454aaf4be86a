''' <summary>
''' Base of the report options dialogs: a tabbed dialog (title, font and chart tabs, a date tab)
''' with OK / Cancel / Apply buttons. The report's options object comes in through the
''' constructor or UpdateControls; the dialog writes the user's choices back on OK.
''' </summary>
Public Class BaseDlgReportCustomize
    Inherits Form
    Implements IReportCustomizeDialog

    Protected bFontTab As Boolean
    Protected bChartTab As Boolean
    Protected bDateTab As Boolean
    Protected eTab As eTabIndex
    Protected iUserTabIndex As Integer
    Protected selectControl As Object
    Protected strWindowID As String
    Protected bShowAppearanceOfName As Boolean
    Protected Friend prop As Object

#Region "Layout"
    ''' <summary>The dialog's tabs (title, font, chart) and the grid tab the dialogs add their own pages to.</summary>
    Protected Friend WithEvents BaseTabControl As New Syncfusion.Windows.Forms.Tools.TabControlAdv
    Protected Friend WithEvents TabPageTitle As New Syncfusion.Windows.Forms.Tools.TabPageAdv("Title")
    Protected Friend WithEvents TabPageFont As New Syncfusion.Windows.Forms.Tools.TabPageAdv("Font")
    Protected Friend WithEvents TabPageChart As New Syncfusion.Windows.Forms.Tools.TabPageAdv("Chart")
    Protected Friend WithEvents GridTab As New Syncfusion.Windows.Forms.Tools.TabPageAdv("Options")
    ''' <summary>The date tab: the period the report covers (the options' StartDate to EndDate).</summary>
    Protected Friend WithEvents TabPageDate As New Syncfusion.Windows.Forms.Tools.TabPageAdv("Period")
    Protected Friend WithEvents dtpFrom As New DateTimePicker With {.Name = "dtpFrom", .Format = DateTimePickerFormat.Short, .Location = New Point(80, 8)}
    Protected Friend WithEvents dtpTo As New DateTimePicker With {.Name = "dtpTo", .Format = DateTimePickerFormat.Short, .Location = New Point(80, 36)}
    Protected Friend WithEvents txtTitle As New TextBox
    Protected Friend WithEvents BtnFont As New Button
    ''' <summary>The middle area and the options area the dialogs lay their controls on.</summary>
    Protected Friend WithEvents pbxMiddle As New Panel
    Protected Friend pbxOptions As Panel
    Protected Friend WithEvents lblHeader As New Label
    Protected Friend baseExpandPanel As New ExpandPanelSettings
    Protected Friend Helper As New HelpProvider
    ''' <summary>The button strip: OK, Cancel, Apply and Help.</summary>
    Protected Friend WithEvents PnlButtons As New Panel
    Protected Friend WithEvents btnOK As New Button
    Protected Friend WithEvents btnCancel As New Button
    Protected Friend WithEvents cmdApply As New Button
    Protected Friend WithEvents btnHelp As New Button
    ''' <summary>A dialog's own OK / Cancel buttons, when its designer has them.</summary>
    Protected Friend cmdOK As Button
    Protected Friend cmdCancel As Button
    Protected Friend BaseButtonsRightMargin As Integer = 10
    Protected Friend Frame As Boolean
    ''' <summary>The options object saved with a customized report, and the dialog that customized it.</summary>
    Protected Friend ObjReportObjectToSerialize As Object
    Protected Friend ObjCustomized As Object
    Protected Friend OBJ_ID As Object
    Protected Friend SCREEN_NAME As Object
    ''' <summary>The product name shown in the dialog's header.</summary>
    Protected Friend sAppName As String = Application.ProductName
    ''' <summary>The caption of the dialog's tab (the report's name).</summary>
    Public Property TabText As String

    Private Sub LayoutBase()
        PnlButtons.Dock = DockStyle.Bottom
        PnlButtons.Height = 36
        btnOK.Text = "OK"
        btnCancel.Text = "Cancel"
        cmdApply.Text = "Apply"
        btnHelp.Text = "Help"
        Dim x As Integer = 8
        For Each b As Button In New Button() {btnOK, btnCancel, cmdApply, btnHelp}
            b.Location = New Point(x, 6)
            b.Size = New Size(75, 24)
            x += 81
            PnlButtons.Controls.Add(b)
        Next
        btnOK.DialogResult = DialogResult.OK
        btnCancel.DialogResult = DialogResult.Cancel
        AcceptButton = btnOK
        CancelButton = btnCancel
        txtTitle.Location = New Point(8, 8)
        txtTitle.Width = 300
        TabPageTitle.Controls.Add(txtTitle)
        BtnFont.Text = "Font..."
        BtnFont.Location = New Point(8, 8)
        TabPageFont.Controls.Add(BtnFont)
        TabPageDate.Controls.Add(New Label With {.Text = "From", .Location = New Point(8, 11), .AutoSize = True})
        TabPageDate.Controls.Add(New Label With {.Text = "To", .Location = New Point(8, 39), .AutoSize = True})
        TabPageDate.Controls.Add(dtpFrom)
        TabPageDate.Controls.Add(dtpTo)
        BaseTabControl.Dock = DockStyle.Fill
        If bDateTab Then BaseTabControl.TabPages.Add(TabPageDate)
        BaseTabControl.TabPages.Add(GridTab)
        BaseTabControl.TabPages.Add(TabPageTitle)
        If bFontTab Then BaseTabControl.TabPages.Add(TabPageFont)
        If bChartTab Then BaseTabControl.TabPages.Add(TabPageChart)
        lblHeader.Dock = DockStyle.Top
        Controls.Add(BaseTabControl)
        Controls.Add(lblHeader)
        Controls.Add(PnlButtons)
        ' The middle area some dialogs' designers lay their options on (it goes onto the Options tab with them).
        Controls.Add(pbxMiddle)
    End Sub

    ''' <summary>The dialog's own controls (its designer puts them on the form) go on the Options tab, which is made big enough to show them.</summary>
    Private Sub BaseDlgReportCustomize_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Some dialogs' designers move the button strip out of sight (no dock, no size): it stays at the bottom.
        PnlButtons.Dock = DockStyle.Bottom
        PnlButtons.Height = Math.Max(PnlButtons.Height, 36)
        If pbxMiddle.Controls.Count = 0 Then Controls.Remove(pbxMiddle)
        For Each c As Control In Controls.Cast(Of Control)().Where(Function(x) x IsNot BaseTabControl AndAlso x IsNot lblHeader AndAlso x IsNot PnlButtons).ToArray()
            c.Location = New Point(Math.Max(0, c.Left), Math.Max(0, c.Top))
            GridTab.Controls.Add(c)
        Next
        ' Those moved and those the designer put on the Options tab itself.
        For Each c As Control In GridTab.Controls
            ClientSize = New Size(Math.Max(ClientSize.Width, c.Right + 16), Math.Max(ClientSize.Height, c.Bottom + PnlButtons.Height + lblHeader.Height + 40))
        Next
        ClientSize = New Size(Math.Max(ClientSize.Width, 360), Math.Max(ClientSize.Height, 200))
        If prop IsNot Nothing Then SetControls(prop)
    End Sub

    ''' <summary>OK writes the base tabs' choices (title, period) into the options before the dialog closes; the report then takes the dialog's own (UpdateReportParameters).</summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If prop IsNot Nothing Then GetControlValues(prop)
    End Sub

    ''' <summary>Apply writes the choices into the options and leaves the dialog open.</summary>
    Private Sub cmdApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdApply.Click
        UpdateReportParameters()
        If prop IsNot Nothing Then GetControlValues(prop)
    End Sub

    ''' <summary>Puts the options the base tabs show (the title) into their controls.</summary>
    Protected Sub SetControls(ByVal options As Object)
        SetControlValues(options)
    End Sub

    Protected Sub SetControlValues(ByVal options As Object)
        Dim o As ReportOptionsBase = TryCast(options, ReportOptionsBase)
        If o Is Nothing Then Return
        txtTitle.Text = o.Title
        If o.StartDate > dtpFrom.MinDate Then dtpFrom.Value = o.StartDate
        If o.EndDate > dtpTo.MinDate Then dtpTo.Value = o.EndDate
    End Sub

    ''' <summary>Reads the base tabs' controls back into the options.</summary>
    Protected Sub GetControlValues(ByVal options As Object)
        Dim o As ReportOptionsBase = TryCast(options, ReportOptionsBase)
        If o Is Nothing Then Return
        o.Title = txtTitle.Text
        If bDateTab Then
            o.StartDate = dtpFrom.Value.Date
            o.EndDate = dtpTo.Value.Date
        End If
    End Sub

    ''' <summary>The control inside container named after the saved setting cpt (Nothing when there is none).</summary>
    Protected Function GetControl(ByVal container As Control, ByVal options As Object, ByVal cpt As CustomizeProperty) As Control
        Dim found As Control() = container.Controls.Find(cpt.Name, True)
        If found.Length = 0 Then Return Nothing
        Return found(0)
    End Function

    ''' <summary>Opens the dialog on the tab asked for: the user's tab index when given, else the eTab tab.</summary>
    Protected Sub Init(ByVal dlg As Form, ByVal eTab As eTabIndex, ByVal iUserTabIndex As Integer)
        Dim index As Integer = If(iUserTabIndex <> 0, iUserTabIndex, CInt(eTab))
        If index >= 0 AndAlso index < BaseTabControl.TabPages.Count Then BaseTabControl.SelectedIndex = index
    End Sub

    ''' <summary>Shows or hides the page layout (title and font) tabs.</summary>
    Protected Sub ShowPageLayout(ByVal bShow As Boolean)
        For Each page As TabPage In New TabPage() {TabPageTitle, TabPageFont}
            If bShow AndAlso Not BaseTabControl.TabPages.Contains(page) Then BaseTabControl.TabPages.Add(page)
            If Not bShow Then BaseTabControl.TabPages.Remove(page)
        Next
    End Sub
#End Region

    Public Sub New()
        LayoutBase()
    End Sub

    ''' <summary>The dialog offers no period (date) options.</summary>
    Protected Sub DisablePeriodOptions()
        bDateTab = False
        BaseTabControl.TabPages.Remove(TabPageDate)
    End Sub

    Public Sub New(ByVal bFontTab As Boolean, ByVal bChartTab As Boolean, ByVal bDateTab As Boolean, Optional ByVal eTab As eTabIndex = eTabIndex.DateTab, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
        Me.bFontTab = bFontTab
        Me.bChartTab = bChartTab
        Me.bDateTab = bDateTab
        Me.eTab = eTab
        Me.iUserTabIndex = iUserTabIndex
        Me.selectControl = selectControl
        Me.bShowAppearanceOfName = bShowAppearanceOfName
        LayoutBase()
    End Sub

    Public Sub New(ByVal strWindowID As String, ByVal bFontTab As Boolean, ByVal bChartTab As Boolean, ByVal bDateTab As Boolean, ByVal eTab As eTabIndex, ByVal iUserTabIndex As Integer, Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
        Me.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl, bShowAppearanceOfName)
        Me.strWindowID = strWindowID
    End Sub

    Public Sub New(ByVal prop As Object, ByVal bFontTab As Boolean, ByVal bChartTab As Boolean, ByVal bDateTab As Boolean, ByVal eTab As eTabIndex, ByVal iUserTabIndex As Integer, Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
        Me.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl, bShowAppearanceOfName)
        Me.prop = prop
    End Sub

    Public Sub New(ByVal prop As Object, ByVal strWindowID As String, ByVal bFontTab As Boolean, ByVal bChartTab As Boolean, ByVal bDateTab As Boolean, ByVal eTab As eTabIndex, ByVal iUserTabIndex As Integer, Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
        Me.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl, bShowAppearanceOfName)
        Me.prop = prop
        Me.strWindowID = strWindowID
    End Sub

    Public Overridable Sub Reset()
    End Sub

#Region "Helpers of the dialogs"
    ''' <summary>Set by a dialog to leave out the chart / functional dates tab.</summary>
    Protected _bHideChartTabIndex As Boolean
    Protected _bHideFunctionalDatesTabIndex As Boolean
    ''' <summary>The report window the dialog customizes (a dialog casts it to its report).</summary>
    Protected Friend m_rptAssociatedReport As Object
    ''' <summary>How the report's settings are inherited (ClsReportCustomize.GetInheritType).</summary>
    Protected InheritType As Object
    ''' <summary>The dialog's controls, gathered by AddControlsToCollection.</summary>
    Protected ReadOnly CustomizeControls As New List(Of Control)

    ''' <summary>The control or options the dialog was opened for (selectControl).</summary>
    Protected ReadOnly Property ctlSelectedParamControl() As Object
        Get
            Return selectControl
        End Get
    End Property

    ''' <summary>The dialog's caption with its access key marked (stored).</summary>
    Public Property CustomText As String

    ''' <summary>The dialog's caption.</summary>
    Protected Function GetWindowText() As String
        Return Me.Text
    End Function

    ''' <summary>Texts show as designed: the program has one language.</summary>
    Protected Sub TranslateMyGUI()
    End Sub

    ''' <summary>Gives the focus to the control asked for (when it is one of the dialog's controls).</summary>
    Protected Sub SetControlActive(ByVal ctl As Object)
        Dim c As Control = TryCast(ctl, Control)
        If c IsNot Nothing AndAlso Me.Contains(c) Then Me.ActiveControl = c
    End Sub

    ''' <summary>Shows the font and chart tabs only when the dialog was opened with them.</summary>
    Protected Sub EnableDisableTabs()
        For Each t As KeyValuePair(Of TabPage, Boolean) In New Dictionary(Of TabPage, Boolean) From {{TabPageFont, bFontTab}, {TabPageChart, bChartTab AndAlso Not _bHideChartTabIndex}}
            If t.Value AndAlso Not BaseTabControl.TabPages.Contains(t.Key) Then BaseTabControl.TabPages.Add(t.Key)
            If Not t.Value Then BaseTabControl.TabPages.Remove(t.Key)
        Next
    End Sub

    ''' <summary>Takes the options the dialog edits and shows the base tabs' part of them.</summary>
    Protected Sub UpdateDialogBoxControls(ByVal options As Object)
        Me.prop = options
        SetControlValues(options)
    End Sub

    ''' <summary>As UpdateDialogBoxControls, for a dialog whose options sit on the given tab.</summary>
    Protected Sub UpdateDialogControls(ByVal options As Object, ByVal tab As Control)
        UpdateDialogBoxControls(options)
    End Sub

    ''' <summary>Reads the controls back into the options the dialog edits (those on the given tab).</summary>
    Protected Sub UpdateMemberVariables(ByVal tab As Control)
        If prop IsNot Nothing Then GetControlValues(prop)
    End Sub

    ''' <summary>Reads the base tabs' controls back into the options.</summary>
    Protected Sub UpdateCommonReportProperties(ByVal options As Object)
        GetControlValues(options)
    End Sub

    ''' <summary>The options with the base tabs' choices read back in.</summary>
    Protected Function GetFinalObject() As Object
        If prop IsNot Nothing Then GetControlValues(prop)
        Return prop
    End Function

    ''' <summary>The icon of the report window's dialog (the program's logo).</summary>
    Protected Function GetIconImage(ByVal strWindowID As String) As Icon
        Return My.Resources.Resources.BELMEVELLogo
    End Function

    ''' <summary>Gathers the dialog's controls, nested ones included, into CustomizeControls.</summary>
    Protected Sub AddControlsToCollection()
        CustomizeControls.Clear()
        Dim pending As New Stack(Of Control)(New Control() {Me})
        While pending.Count > 0
            For Each c As Control In pending.Pop().Controls
                CustomizeControls.Add(c)
                pending.Push(c)
            Next
        End While
    End Sub
#End Region

#Region "IReportCustomizeDialog"
    ''' <summary>Writes the dialog's choices into the options object; each dialog does its own.</summary>
    Public Overridable Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
    End Sub

    ''' <summary>Takes the options object the dialog edits.</summary>
    Public Overridable Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        Me.prop = prop
    End Sub

    Public Overridable Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return prop
    End Function

    Public Overridable Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return strWindowID
    End Function
#End Region
End Class
