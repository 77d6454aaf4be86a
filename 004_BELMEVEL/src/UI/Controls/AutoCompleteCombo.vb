Namespace UI.Controls
Public Class AutoCompleteCombo
    Inherits Landevel.UI.XpComboBox

#Region " Events "
    Public Event ItemNotFound As EventHandler
#End Region

#Region " Declaration "
    Dim dtTemp As DataTable
    Dim IsDropDown As Boolean
    Dim sTypedText As String
    Dim sFoundText As String

#End Region

#Region " Constructor "
    ''' <summary>
    ''' Handlers are attached here, so every instance gets them, including designer-created ones.
    ''' </summary>
    ''' <summary>Made by a designer: the box is added to the form's components.</summary>
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        Me.New()
        If container IsNot Nothing Then container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()
        AddHandler Me.DropDown, AddressOf AutoCompleteCombo_DropDown
        AddHandler Me.DropDownClosed, AddressOf AutoCompleteCombo_DropDownClosed
        AddHandler Me.TextChanged, AddressOf AutoCompleteCombo_TextChanged

    End Sub

#End Region

#Region " Methods "
    ''' <summary>
    ''' Base Validating handlers run first. Empty text skips matching and leaves IsDropDown as it
    ''' was. ItemNotFound is raised with Nothing as its event data, so handlers must not read e.
    ''' </summary>
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnValidating(e)
        If Me.Text = "" Then Exit Sub
        If DoAutoComplete(True) = False Then
            RaiseEvent ItemNotFound(Me, Nothing)
        End If
        IsDropDown = False
    End Sub

    Private Sub AutoCompleteCombo_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        IsDropDown = True
    End Sub

    Private Sub AutoCompleteCombo_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>A name typed in full chooses its entry, as picking it from the list does.</summary>
    Private Sub AutoCompleteCombo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Focused Then DoAutoComplete()
    End Sub

    Private Sub AutoCompleteCombo_ProcessTabKey(ByVal forward As Boolean)
    End Sub

    Private Sub FillTempDatatable()
    
    End Sub

    ''' <summary>
    ''' Selects the entry whose text is the text typed; False when there is none. With begins (the box
    ''' left, or Enter), a box suggesting its list's entries takes the first entry the text begins.
    ''' </summary>
    Private Function DoAutoComplete(Optional ByVal begins As Boolean = False) As Boolean
        Dim i As Integer = FindStringExact(Me.Text)
        If i < 0 AndAlso begins AndAlso AutoCompleteSource = AutoCompleteSource.ListItems Then i = FindString(Me.Text)
        If i < 0 Then Return False
        If SelectedIndex <> i Then SelectedIndex = i
        Return True
    End Function
#End Region



#Region " List filled from a query or table "
    Private ReadOnly itemDescriptions As New List(Of String)

    ''' <summary>The selected entry's data as a whole number (0 when none); setting it selects the entry with that data.</summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property ItemDataLong() As Integer
        Get
            Dim d As Object = ItemData
            If d Is Nothing OrElse IsDBNull(d) OrElse Not IsNumeric(d) Then Return 0
            Return CInt(d)
        End Get
        Set(ByVal value As Integer)
            ItemData = value
        End Set
    End Property

    ''' <summary>The description (the column after the text) of the selected entry's row; "" when none.</summary>
    Public ReadOnly Property ItemDescription() As String
        Get
            If SelectedIndex < 0 OrElse SelectedIndex >= itemDescriptions.Count Then Return String.Empty
            Return itemDescriptions(SelectedIndex)
        End Get
    End Property

    ''' <summary>
    ''' Replaces the entries with the rows of a DataTable or of a query (SQL text, run on the
    ''' company database): column boundColumn is each entry's data, the next its text, the one
    ''' after (when there is one) its description.
    ''' </summary>
    Public Sub Populate(ByVal source As Object, ByVal boundColumn As Integer)
        Dim dt As DataTable = TryCast(source, DataTable)
        If dt Is Nothing Then dt = BELMEVELConnection.SQLExecuteDataTable(CStr(source))
        BeginUpdate()
        Items.Clear()
        itemDescriptions.Clear()
        For Each row As DataRow In dt.Rows
            AddItem(CStr(row(boundColumn + 1) & ""), row(boundColumn))
            itemDescriptions.Add(If(dt.Columns.Count > boundColumn + 2, CStr(row(boundColumn + 2) & ""), String.Empty))
        Next
        EndUpdate()
    End Sub

    ''' <summary>Replaces the entries with the rows of the table: valueField is each entry's data, textField its text.</summary>
    Public Sub PopulateFromDataTable(ByVal dt As DataTable, ByVal valueField As String, ByVal textField As String)
        BeginUpdate()
        Items.Clear()
        itemDescriptions.Clear()
        If dt IsNot Nothing Then
            For Each row As DataRow In dt.Rows
                AddItem(CStr(row(textField) & ""), row(valueField))
                itemDescriptions.Add(String.Empty)
            Next
        End If
        EndUpdate()
    End Sub
#End Region

#Region " Settings the report dialogs set "
    ''' <summary>How the list is sorted.</summary>
    Public Enum SortOrderType
        None
        Ascending
        Descending
    End Enum

    ''' <summary>Which keyword list the box offers (account names, stock items, application items).</summary>
    Public Enum eKeywordListType
        ACC_NAME
        STK_ITEM
        APP_ITEM
    End Enum

    ''' <summary>An item the box starts on; Value is its value.</summary>
    Public Class DefaultItemInfo
        Public Value As Object
    End Class

    Public _kwlType As eKeywordListType
    Public Property SortOrder As SortOrderType
    Public Property SourceDataString As String()
    ''' <summary>Whether the combo completes the text as it is typed; stored.</summary>
    Public Property AutoCompleteCombo As Boolean
    Public Property WatermarkText As String
    Public Property WatermarkEnabled As Boolean
    Public Property MaxDownItem As Integer
    Public ReadOnly Property DropDownItems As New List(Of Object)
    Public ReadOnly Property DefaultItem As New DefaultItemInfo
    Public Property UseTabForSelectionGrid As Boolean
    Public Property UpperCase As Boolean
    Public Property CaseSensitive As Boolean
    Public Property SelectedValueDefault As Object
    ''' <summary>
    ''' As on Windows, a list drawn by the box itself sizes its rows by its font and keeps this height
    ''' for owner-drawn lists only (Mono cut the rows to the designers' 13 and drew no text in them).
    ''' </summary>
    Public Shadows Property ItemHeight As Integer
        Get
            Return MyBase.ItemHeight
        End Get
        Set(ByVal value As Integer)
            If DrawMode <> DrawMode.Normal Then MyBase.ItemHeight = value
        End Set
    End Property
    ''' <summary>
    ''' -1 leaves nothing chosen, as on Windows: on a data-bound list Mono moves back to its first row
    ''' on a -1 from another row (raising SelectedIndexChanged for it), so the list goes to its first
    ''' row silently before.
    ''' </summary>
    Public Overrides Property SelectedIndex As Integer
        Get
            Return MyBase.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            If value = -1 AndAlso DataManager IsNot Nothing AndAlso DataManager.Position > 0 Then
                bSilent = True
                Try
                    DataManager.Position = 0
                Finally
                    bSilent = False
                End Try
            End If
            MyBase.SelectedIndex = value
        End Set
    End Property
    ''' <summary>The key of the name chosen (the selected value as a whole number); none when nothing is chosen.</summary>
    Public ReadOnly Property AcNmPk As Integer?
        Get
            If SelectedValue Is Nothing OrElse IsDBNull(SelectedValue) Then Return Nothing
            Return CInt(SelectedValue)
        End Get
    End Property
    Public Property SaveLastValue As Boolean
    Public Property RestoreLastValue As Boolean
    Public Property AlwaysSaveLastValue As Boolean
    Public Property LOVName As String
    Public Property LOV As Object
    Public Property IgnoreProcess As Boolean
    Public Property ID As String
    Public Property FillSource As Boolean
    Public Property FillFromMaster As Boolean
    Public Property DetectStringFormat As Boolean
    Public Property [ReadOnly] As Boolean
    Public Property TextColor As Color
    Public Property ShowFieldBrowse As Boolean
    Public Property PopupContainerSize As Size
    Public Property ForeColorOnFocus As Color
    Public Property BackColorOnFocus As Color
    Public Property AutoDropdown As Boolean
    Public Property AutoComplete As Boolean
    Public Property AddItemSeparator As String
    Public Property TabOnEnter As Boolean
    Public Property OnChangeSet As Boolean
    Public Property PreviousSelectedIndex As Integer = -1
    Public Property FlatBorderColor As Color
    Public Property FlatAppearance As Boolean
    Public Property DisabledForeColor As Color
    Public Property ColumnWidthDefault As Integer
    Public Property Break As Boolean
    Public Property BackColorOdd As Color
    Public Property BackColorEven As Color
    Public Property AutoCompleteString As String()
    Public Property LostFocusAfterSelectAll As Boolean
    Public Property GridLineVertical As Boolean
    Public Property GridLineHorizontal As Boolean
    Public Property GridLineColor As Color
    Public Property CustomFormatting As Boolean
    Public Property ColumnWidths As String
    Public Property BoundMember As String
    Public Property Transaction As Object
    Public Property ShowItemToolTips As Boolean
    Public Property RowMember As String
    Public Property DataMember As String
    ''' <summary>The saved query (selection) of the box, kept with a report's options.</summary>
    Public Property SystemQueryInfo As String

    ''' <summary>The value of the selected item (its text when the list has no values); setting it selects that item.</summary>
    Public Property ComboValue As String
        Get
            If SelectedValue IsNot Nothing Then Return CStr(SelectedValue)
            Return Text
        End Get
        Set(ByVal value As String)
            If DataSource IsNot Nothing AndAlso ValueMember <> "" Then
                SelectedValue = If(value, String.Empty)
            Else
                Text = value
            End If
        End Set
    End Property

    ''' <summary>Keeps the current choice as the box's saved query.</summary>
    Public Sub UpdateSystemQueryInfo()
        SystemQueryInfo = ComboValue
    End Sub

    ''' <summary>Fills the list from values (objects with the valueMember and displayMember properties); bSelect selects the first.</summary>
    Public Sub BindDataWithSelect(ByVal values As IList, ByVal valueMember As String, ByVal displayMember As String, ByVal bSelect As Boolean)
        DataSource = Nothing
        Me.DisplayMember = displayMember
        Me.ValueMember = valueMember
        DataSource = values
        If bSelect AndAlso Items.Count > 0 Then SelectedIndex = 0
    End Sub
#End Region

#Region " Settings and helpers the master screens use "
    Private bSilent As Boolean

    ''' <summary>Raised (F5) when the list should be loaded again; the screen refills it.</summary>
    Public Event RequestRefresh As EventHandler

    ''' <summary>The value of the selected item (its text when the list has no values); setting it selects that item.</summary>
    Public Property Value As Object
        Get
            Return ComboValue
        End Get
        Set(ByVal value As Object)
            If DataSource IsNot Nothing AndAlso ValueMember <> "" Then
                SelectedValue = value
            Else
                Text = If(value Is Nothing, "", CStr(value))
            End If
        End Set
    End Property

    ''' <summary>The table the list is bound to (Nothing when it is not bound to a table).</summary>
    Public ReadOnly Property DataTable As DataTable
        Get
            Return TryCast(DataSource, DataTable)
        End Get
    End Property

    ''' <summary>The items of the list.</summary>
    Public ReadOnly Property List As IList
        Get
            Return Items
        End Get
    End Property

    ''' <summary>Selects the item with this value without raising SelectedIndexChanged.</summary>
    Public Property SelectedValueSilent As Object
        Get
            Return SelectedValue
        End Get
        Set(ByVal value As Object)
            bSilent = True
            Try
                SelectedValue = value
            Finally
                bSilent = False
            End Try
        End Set
    End Property

    ''' <summary>The index last left with the entry saved; screens keep it to go back to.</summary>
    Public Property LastSucccessfulSelectedIndex As Integer = -1
    Public Property TabCycle As Object
    Public Property BorderStyle As BorderStyle
    Public Property ColOneWidth As Integer
    Public Property ColTwoWidth As Integer
    Public Property RowCount As Integer
    Public Property TextFeed As Object
    Public Property cmbMain As ComboBox
    Public Property cmbOne As ComboBox
    Public Property cmbPrimary As ComboBox
    Public Property cmbTwo As ComboBox
    Public Property Caption As String
    Public Property CaptionHeight As Integer
    Public Property Columns As Short
    Public Property CurrentTable As DataTable
    Public Property DropDownAlign As LeftRightAlignment
    Public Property Hierarchy As Short
    Public Property NullText As String
    Public Property NumberFormatInfoMember As Object
    Public Property Probation As Boolean
    Public Property RowHeadersVisible As Boolean
    Public Property CreateTable As Boolean
    Public Property ItemDataEvent As String
    Public Property Field_DisplayMember As String
    Public Property Field_ValueMember As String
    Public Property Item_AccessIDField As String
    Public Property Item_IDField As String
    Public Property Item_ParentValueMember As Object

    ''' <summary>Turns matching on typed text on or off (and the drop-down while typing).</summary>
    Public Sub SetAutoComplete(ByVal column As Integer, ByVal bAutoComplete As Boolean, Optional ByVal bAutoDropdown As Boolean = False)
        AutoComplete = bAutoComplete
        AutoDropdown = bAutoDropdown
    End Sub

    ''' <summary>Enter moves on to the next control of the form.</summary>
    Public Sub AutoCompleteCombo_KeyDown(ByVal combo As AutoCompleteCombo, ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter AndAlso combo.FindForm() IsNot Nothing Then
            combo.FindForm().SelectNextControl(combo, True, True, True, True)
        End If
    End Sub

    ''' <summary>Shows CurrentTable in the list, with Field_DisplayMember and Field_ValueMember.</summary>
    Public Sub Populate_Combo()
        DataSource = Nothing
        DisplayMember = Field_DisplayMember
        ValueMember = Field_ValueMember
        DataSource = CurrentTable
    End Sub

    ''' <summary>Shows the bound list again after its data changed.</summary>
    Public Sub SynchronizeData()
        RefreshItems()
    End Sub

    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
        If Not bSilent Then MyBase.OnSelectedIndexChanged(e)
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If e.KeyCode = Keys.F5 Then RaiseEvent RequestRefresh(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Enter takes the entry the typed text names or begins (also while the suggestion list is open).</summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter AndAlso Me.Text <> "" Then DoAutoComplete(True)
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

End Class
End Namespace
