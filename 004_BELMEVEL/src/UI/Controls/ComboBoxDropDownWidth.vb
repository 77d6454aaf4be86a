Namespace Global.System.Windows.Forms
    ''' <summary>
    ''' The drop-down widths the report dialogs' designers give their combos: Default is the width
    ''' a combo box drops down by default (its default width of 121 pixels).
    ''' </summary>
    Public Enum ComboBoxDropDownWidth
        [Default] = 121
    End Enum
End Namespace
