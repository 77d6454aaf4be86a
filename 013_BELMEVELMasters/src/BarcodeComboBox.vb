Namespace Global.BELMEVEL.UI.Controls
    ''' <summary>
    ''' Drop-down list of the barcode types an item can print with.
    ''' </summary>
    Public Class BarcodeComboBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        End Sub
    End Class
End Namespace
