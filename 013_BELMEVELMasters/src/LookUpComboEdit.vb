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
    End Class
End Namespace
