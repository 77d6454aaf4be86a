Namespace Global.BELMEVEL.UI
    ''' <summary>
    ''' Look-up combo (Landevel's XpLookUpComboBox) of a master list; the X* settings name the
    ''' caption width, the tree columns and the looks of the dirty states.
    ''' </summary>
    Public Class LookUpComboEdit
        Inherits Landevel.UI.XpLookUpComboBox

        Public Property XAllowBlankSelection() As Boolean
        Public Property XAppearanceDirtyFocused() As DevExpress.Utils.AppearanceObject
        Public Property XAppearanceDirtyNotFocused() As DevExpress.Utils.AppearanceObject
        Public Property XCaptionWidth() As Integer
        Public Property XChildrenPropertyName() As String
        Public Property XParentPropertyName() As String
        Public Property XDisplayMember() As String
        Public Property XDisplayMessage() As Boolean
        Public Property XIgnoreInvisibleColumns() As Boolean
        Public Property XMandatoryField() As String
        ''' <summary>Which master list the combo looks up (a voucher screen's look-up kind; stored).</summary>
        Public Property LookUpType() As Integer

        ''' <summary>Tab (forward True) or Shift+Tab, taken only while a handler is attached.</summary>
        Public Event ProcessTabKey(ByVal forward As Boolean)

        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
            If (keyData = Keys.Tab OrElse keyData = (Keys.Tab Or Keys.Shift)) AndAlso ProcessTabKeyEvent IsNot Nothing Then
                RaiseEvent ProcessTabKey(keyData = Keys.Tab)
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        ''' <summary>The drop-down list; its focused row is the selected one.</summary>
        Public ReadOnly Property View() As Landevel.UI.XpLookUpView
            Get
                Return LookUpView
            End Get
        End Property

        ''' <summary>
        ''' Fills the list from a table: the first column is each row's value, displayMember its
        ''' text; the row whose text is defaultText is selected.
        ''' </summary>
        Public Overloads Sub Fill(ByVal source As Object, ByVal displayMember As String, ByVal defaultText As String)
            Dim dt As DataTable = TryCast(source, DataTable)
            If dt Is Nothing OrElse dt.Columns.Count = 0 Then Exit Sub
            Populate(dt, displayMember, dt.Columns(0).ColumnName)
            If String.IsNullOrEmpty(defaultText) Then Exit Sub
            For Each r As DataRow In dt.Rows
                If CStr(r(displayMember) & "") = defaultText Then
                    Value = r(0)
                    Exit For
                End If
            Next
        End Sub

        ''' <summary>Whether the list offers a new-record entry (stored).</summary>
        Public Property AddNewRecord() As Boolean

        ''' <summary>The user is choosing in the combo (it has the focus with its list open).</summary>
        Public ReadOnly Property IsInEditMode() As Boolean
            Get
                Return Focused AndAlso DroppedDown
            End Get
        End Property

        ''' <summary>The list of the combo (its Items).</summary>
        Public ReadOnly Property List() As LookUpComboEdit
            Get
                Return Me
            End Get
        End Property

        ''' <summary>Opens the drop-down list.</summary>
        Public Sub ExpandDropDown()
            DroppedDown = True
        End Sub

        ''' <summary>The text row rowHandle of the list shows ("" for no row).</summary>
        Public Function GetDescription(ByVal rowHandle As Integer) As String
            If rowHandle < 0 OrElse rowHandle >= Items.Count Then Return ""
            Return GetItemText(Items(rowHandle))
        End Function
    End Class
End Namespace
