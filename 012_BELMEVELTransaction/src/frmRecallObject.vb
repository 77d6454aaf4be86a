' Modal dialog that lists held vouchers of one voucher type and lets the user recall or delete a
' hold. On load, GetHoldDataTable queries vwVoucher joined to vwHold and Ledger, and GridLoad
' binds the result to the grid. Recalling raises FillHoldData with the focused row's
' HoldDetailsID, and the caller fills the voucher from it before the window closes. Deleting runs
' a stored procedure and then re-queries the grid. Parameters must be set before the dialog is
' shown, because the query reads its VoucherTypeID.
Imports BELMEVEL.DAL
Imports BELMEVEL.DAL.Extensions
Imports BELMEVEL.DAL.Transaction
Imports BELMEVEL.Global
Imports BELMEVEL.Reports.Transaction

Public Class RecallObjectParameters
    Public VoucherTypeID As Integer
End Class
Public Class frmRecallObject
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IRecallObject

    ''' <summary>
    ''' Replaced on every reload; the grid is bound to this table.
    ''' </summary>
    Dim dtHold As DataTable

    Public Event FillHoldData As IRecallObject.FillHoldDataEventHandler Implements IRecallObject.FillHoldData

    Private mParam As RecallObjectParameters

    Private Sub DeleteRow()
        Dim drData As System.Data.DataRow
        Dim holdUpdation As TranWiseUpdation

        drData = Me.GetDataRow()

        ' GetDataRow returns Nothing when no row is focused, for example when the grid is empty.
        If IsNothing(drData) Then
            ShowMessage("Unable to find the row.")
            Exit Sub
        End If

        ' The hold is deleted only when the prompt returns Yes.
        If ShowMessage("Are You Surely Want to Delete ").Equals(Windows.Forms.DialogResult.Yes) Then
            'Delete row from table
            holdUpdation = New TranWiseUpdation

            'remove data from hold table
            Dim deleteParams(0) As IDbDataParameter
            ' The key comes from the hidden HoldDetailsID column of the focused row.
            deleteParams(0) = New System.Data.OleDb.OleDbParameter("@HoldDetailsID", drData.Item("HoldDetailsID"))
            holdUpdation.UpdateTransaction("spDelSelectedHold", deleteParams)
            dtHold.AcceptChanges()
            dtHold = Me.GetHoldDataTable()
            ' Reloads from the database so the deleted hold drops out of the list.
            GridLoad()
        End If
    End Sub

    Private Sub doRecallObject()
        Dim drData As System.Data.DataRow = Me.GetDataRow()
        If IsNothing(drData) Then Exit Sub
        ' The sender argument is Nothing, and the hold id is passed as a string.
        RaiseEvent FillHoldData(Nothing, CStr(drData("HoldDetailsID")))
    End Sub

    Private Function GetDataRow() As System.Data.DataRow
        ' The grid is bound to a DataTable, so each grid row is a DataRowView; a missing focus
        ' yields Nothing.
        Dim drv As DataRowView = Me.GridView1.GetRow(Me.GridView1.FocusedRowHandle)
        If IsNothing(drv) Then Return Nothing
        Return drv.Row
    End Function

    Private Function GetHoldDataTable() As DataTable
        Dim strSQL As String = ""
        ' Vouchers with no tracking number show "New". VoucherID is repeated as Invoice_No, only
        ' ledgers whose VoucherTypeId is null are joined, and the newest tracking numbers come
        ' first. The integer voucher type is concatenated straight into the SQL text.
        strSQL = "Select distinct v.VoucherID,v.VoucherTypeID,h.HoldDetailsID,ISNULL(v.TrackingNo, 'New') TrackingNO,v.VoucheriD AS Invoice_No,L.Name,L.Phone FROM vwVoucher v " & _
            "join vwHold as h ON h.VoucherId = v.VoucherID " & _
            "join Ledger L ON L.LedgerID = v.AccountID " & _
            "And L.VoucherTypeId Is Null WHERE v.VoucherTypeID =" & mParam.VoucherTypeID & " order by TrackingNo desc"

        Dim dl As New DAExtractNonVoucherData
        Return dl.GetDataForGrid(strSQL)
    End Function

    Private Sub GridLoad()
        dtHold = Me.GetHoldDataTable()
        grd.DataSource = dtHold

        ' These column names must match the query's output columns; the hidden ones exist only to
        ' read keys.
        Me.GridView1.Columns("VoucherID").Visible = False
        Me.GridView1.Columns("TrackingNo").Caption = "Tracking No"

        Me.GridView1.Columns("HoldDetailsID").Visible = False
        Me.GridView1.Columns("VoucherTypeID").Visible = False
    End Sub

    Public Property Parameters() As RecallObjectParameters Implements IRecallObject.Parameters
        Get
            Return mParam
        End Get
        Set(ByVal Value As RecallObjectParameters)
            mParam = Value
        End Set
    End Property

    Public Overloads Function ShowDialog() As System.Windows.Forms.DialogResult Implements IRecallObject.ShowDialog
        ' Fixes the tag code, the caption and the centred position for the public entry point.
        Return Me.ShowDialog("REC", " Recall ", True)
    End Function
    ''' <summary>
    ''' Shows the window modally under the caption given (trimmed); formCode names the window,
    ''' centerScreen True opens it in the middle of the screen.
    ''' </summary>
    Private Overloads Function ShowDialog(ByVal formCode As String, ByVal caption As String, ByVal centerScreen As Boolean) As System.Windows.Forms.DialogResult
        Me.Tag = formCode
        Me.Text = caption.Trim()
        If centerScreen Then Me.StartPosition = FormStartPosition.CenterScreen
        Return MyBase.ShowDialog()
    End Function

    Private Sub frmRecallObject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.GridLoad()
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        ' Recalls the focused hold, then closes the dialog; the Recall button does the same.
        Me.doRecallObject()
        Me.Close()
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Space closes the dialog without recalling anything.
        If e.KeyCode = Keys.Space Then
            Me.Close()
        End If
    End Sub

    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        Call Me.DeleteRow()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdRecall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRecall.Click
        Call Me.doRecallObject()
        Me.Close()
    End Sub
End Class
