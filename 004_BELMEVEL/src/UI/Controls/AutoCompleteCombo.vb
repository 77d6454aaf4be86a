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
        If DoAutoComplete() = False Then
            RaiseEvent ItemNotFound(Me, Nothing)
        End If
        IsDropDown = False
    End Sub

    Private Sub AutoCompleteCombo_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        IsDropDown = True
    End Sub

    Private Sub AutoCompleteCombo_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AutoCompleteCombo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub AutoCompleteCombo_ProcessTabKey(ByVal forward As Boolean)
    End Sub

    Private Sub FillTempDatatable()
    
    End Sub

    Private Function DoAutoComplete() As Boolean

    End Function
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
    Public Property WatermarkText As String
    Public Property WatermarkEnabled As Boolean
    Public Property MaxDownItem As Integer
    Public ReadOnly Property DropDownItems As New List(Of Object)
    Public ReadOnly Property DefaultItem As New DefaultItemInfo
    Public Property UseTabForSelectionGrid As Boolean
    Public Property UpperCase As Boolean
    Public Property CaseSensitive As Boolean
    Public Property SelectedValueDefault As Object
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
                SelectedValue = value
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
        DisplayMember = displayMember
        ValueMember = valueMember
        DataSource = values
        If bSelect AndAlso Items.Count > 0 Then SelectedIndex = 0
    End Sub
#End Region

End Class
End Namespace
