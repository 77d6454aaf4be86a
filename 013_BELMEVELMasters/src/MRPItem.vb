Namespace Global.BELMEVEL.BizLogic
    ''' <summary>
    ''' The maximum retail prices of the stock items (table MRP: MRPId, ItemId, MRP), at most one
    ''' per item.
    ''' </summary>
    Public Class MRPItem
        Private ReadOnly db As New DBMisc

        ''' <summary>Every MRP record; table 0 is keyed on ItemId, so Rows.Find takes an item's ID.</summary>
        Public Function List() As DataSet
            Dim ds As New DataSet
            Dim dt As DataTable = db.GetDataTableSQL("SELECT MRPId, ItemId, MRP FROM MRP")
            dt.PrimaryKey = New DataColumn() {dt.Columns("ItemId")}
            ds.Tables.Add(dt)
            Return ds
        End Function

        ''' <summary>The MRP record with this ID (Nothing when there is none).</summary>
        Public Function GetById(ByVal mrpId As Integer) As DataRow
            Dim dt As DataTable = db.GetDataTableSQL("SELECT MRPId, ItemId, MRP FROM MRP WHERE MRPId = @p0", mrpId)
            Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
        End Function

        ''' <summary>Sets the item's MRP: its record is changed, or made when it has none.</summary>
        Public Sub Save(ByVal itemId As Integer, ByVal mrp As Decimal)
            If db.ExecSQLQuery("UPDATE MRP SET MRP = @p0 WHERE ItemId = @p1", mrp, itemId) = 0 Then
                db.ExecSQLQuery("INSERT INTO MRP (ItemId, MRP) VALUES (@p0, @p1)", itemId, mrp)
            End If
        End Sub

        Public Sub DeleteById(ByVal mrpId As Integer)
            db.ExecSQLQuery("DELETE FROM MRP WHERE MRPId = @p0", mrpId)
        End Sub
    End Class
End Namespace
