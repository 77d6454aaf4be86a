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

        ''' <summary>The text row rowHandle of the list shows ("" for no row).</summary>
        Public Function GetDescription(ByVal rowHandle As Integer) As String
            If rowHandle < 0 OrElse rowHandle >= Items.Count Then Return ""
            Return GetItemText(Items(rowHandle))
        End Function
    End Class
End Namespace
