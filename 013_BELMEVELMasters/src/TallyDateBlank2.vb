Namespace Global.BELMEVEL.UI.Controls
    ''' <summary>
    ''' Date editor (Landevel's XpDateTimePicker2) that may stay blank when XAllowBlankDate is
    ''' set; the X* appearances are the looks of the dirty/focused states.
    ''' </summary>
    Public Class TallyDateBlank2
        Inherits Landevel.UI.XpDateTimePicker2

        Public Property XAllowBlankDate() As Boolean
        Public Property XOldValue() As Object
        Public Property XWhatsThisText() As String
        Public Property XAppearanceFocused() As DevExpress.Utils.AppearanceObject
        Public Property XAppearanceNotFocued() As DevExpress.Utils.AppearanceObject
        Public Property XAppearanceDirtyFocused() As DevExpress.Utils.AppearanceObject
        Public Property XAppearanceDirtyNotFocused() As DevExpress.Utils.AppearanceObject
        Public Property ReadOnlyMaskType() As TallyDateBlank.ReadOnlyMaskTypes
        Public Property ShowCheckBox() As Boolean
        Public Property Format() As DateTimePickerFormat
        Public Property CustomFormat() As String
        Public Property Culture() As Globalization.CultureInfo
        Public Property CueText() As String

        ''' <summary>The date; Nothing (no date) shows the earliest date the editor allows.</summary>
        Public Shadows Property Value() As Date
            Get
                Return MyBase.Value
            End Get
            Set(ByVal v As Date)
                EditValue = v
            End Set
        End Property
    End Class
End Namespace
