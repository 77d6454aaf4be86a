' When the form loads, it fills the dataset's Address table through its table adapter while the
' grid's updates are suspended, and reports a fixed window ID through IWindowID.
Imports BELMEVEL.SmartList.ContactsDataSet
Imports TPPIAPI

Partial Public Class frmCustomersList
    Implements IWindowID

    Private Sub frmCustomersList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillList()
    End Sub

    Private Sub FillList()
        ' Paired with EndUpdate so the grid skips redrawing until the fill finishes.
        Me.grdList.BeginUpdate()
        Me.AddressTableAdapter.Fill(Me.ContactsDataSet.Address)
        Me.grdList.EndUpdate()
    End Sub

    ''' <summary>
    ''' Returns the same "102" for every instance.
    ''' </summary>
    Public Function GetWindowID() As String Implements TPPIAPI.IWindowID.GetWindowID
        Return "102"
    End Function

    Private Sub grdList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
