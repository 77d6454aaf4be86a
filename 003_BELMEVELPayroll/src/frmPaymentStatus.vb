' A modal dialog lets the user choose a payment type from the ePaymentType enumeration. Load fills
' the combo box, and OK parses the chosen text back into the public paymentType field. Both
' buttons set DialogResult and hide the form, so the caller reads the outcome afterwards.
Imports Landevel.UI

Friend Class frmPaymentStatus
    Inherits DevExpress.XtraEditors.XtraForm

    Dim QuitUnConditionally As Boolean

    Public paymentType As Enums.ePaymentType

    Private Sub frmPaymentStatus_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A Cancel result lets the close proceed; for any other result, Cancel is left as it was.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then e.Cancel = False
    End Sub

    Private Sub frmPaymentStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This local variable shadows the public field, so filling the list never changes the
        ' value the caller reads.
        Dim paymentType As Enums.ePaymentType
        cmbPayType.SelectedIndex = 0
        For Each paymentType In [Enum].GetValues(GetType(Enums.ePaymentType))
            ' Null is left out of the list so it cannot be chosen; the designer already lists some.
            If paymentType <> Enums.ePaymentType.Null AndAlso Not Me.cmbPayType.Properties.Items.Contains(paymentType.ToString) Then
                Me.cmbPayType.Properties.Items.Add(paymentType.ToString)
            End If
        Next
        ' Selecting the first entry again after the items are added makes it the default choice.
        cmbPayType.SelectedIndex = 0
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Enum.Parse needs the combo text to be an exact member name, which holds for every entry
        ' added in Load.
        Me.paymentType = CType([Enum].Parse(GetType(Enums.ePaymentType), cmbPayType.Text), Enums.ePaymentType)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub

End Class
