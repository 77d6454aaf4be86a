''' <summary>
''' Search dialog: lists the vouchers of a type (number, date, narration) so the user can find one.
''' Guess: the voucher type is named by its abbreviation (VoucherType.VoucherTypeAbbr).
''' </summary>
Public Class SearchDialog
    Inherits Form

    Public Enum SEARCH_MODE
        NORMAL_SEARCH
    End Enum

    Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

    ''' <summary>The id of the voucher picked (0 when none).</summary>
    Public Property SelectedID As Integer

    Public Sub New(ByVal table As ENUM_SEARCHTABLES, ByVal voucherTypeAbbr As String, ByVal filter As String, ByVal mode As SEARCH_MODE, ByVal currentVoucherTypeAbbr As String)
        Me.Text = "Search"
        Me.Size = New Drawing.Size(600, 400)
        Me.Controls.Add(grid)
        grid.DataSource = New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT v.VouchersID, v.VoucherNumber, v.VoucherDate, v.Narration FROM Vouchers v INNER JOIN VoucherType vt ON vt.VoucherTypeID = v.VoucherTypesID WHERE vt.VoucherTypeAbbr = @p0 ORDER BY v.VoucherDate", If(currentVoucherTypeAbbr, voucherTypeAbbr))
        AddHandler grid.CellDoubleClick, Sub(s, e)
                                             If e.RowIndex < 0 Then Exit Sub
                                             SelectedID = CInt(grid.Rows(e.RowIndex).Cells(0).Value)
                                             DialogResult = DialogResult.OK
                                         End Sub
    End Sub
End Class
