' Builds a table of Header5Value IDs taken from item transaction lines that have no undeleted
' allocation row, then removes each ID that CheckBeforDelete accepts. FillDataTable drives the
' work and calls CheckBeforDelete once for each distinct non-zero ID. The rows that are kept are
' returned with their changes accepted. An exception in FillDataTable makes it return Nothing.
Imports TPlusPlus.Framework.Classes.Data
Public Class DeleteIncompleteEntries

    Private Function CheckBeforDelete(ByVal iVouchersID As Integer) As Boolean
        Try
            Dim oPOSds As DataSet

            Dim sbVoucherQuery As New System.Text.StringBuilder
            sbVoucherQuery.Append("select e.tac_itemTrnLine_PrimaryKey, Sum(e.tacifc_XXitemTrnLineAllocations_AllocatedQuantity) as SumAllocQty,")
            sbVoucherQuery.Append(" Sum(e.tacifc_XXitemTrnLineAllocations_AllocatedMSRP) as SumMSRP,")
            sbVoucherQuery.Append(" Sum(e.tacifc_XXitemTrnLineAllocations_AllocatedPrice) as SumPrice,")
            sbVoucherQuery.Append(" Sum(e.tacifc_XXitemTrnLineAllocations_UMQTY) as SumUMQTY")
            sbVoucherQuery.Append(" from tac_itemTrnLine e")
            ' Rows are grouped per item transaction line, so column 1 of each result row is that
            ' line's summed allocated quantity, which the loop below tests.
            sbVoucherQuery.Append(" where e.tac_itemTrnLine_Header5Value = " & iVouchersID & " AND tac_itemTrnLine_IsDelete = 0 AND Posted=0 AND tacifc_XXitemTrnLineAllocations_IsDelete = 0")
            sbVoucherQuery.Append(" group by e.tac_itemTrnLine_PrimaryKey")
            sbVoucherQuery.Append(" order by e.tac_itemTrnLine_PrimaryKey")

            oPOSds = DRADEREL.BaseCache.GetDataFromCacheManager(sbVoucherQuery.ToString)

            If Not oPOSds Is Nothing Then

                For Each Row As DataRow In oPOSds.Tables(0).Rows
                    ' Any line whose sum is zero makes the check fail. An empty result table
                    ' passes, because the loop never runs. An exception falls through to the
                    ' default Boolean value, False.
                    If Row.Item(1) = 0 Then
                        Return False
                    End If
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception

        End Try

    End Function

    Public Function FillDataTable() As DataTable
        Try
            Dim sqlQueryView As String

            sqlQueryView = "select e.tac_itemTrnLine_Header5Value from tac_itemTrnLine e where not EXISTS (SELECT * FROM tacifc_XXItemTrnLineAllocations a where e.TAC_ITEMTRNLINE_PRIMARYKEY= a.tacifc_XXitemTrnLineAllocations_Header7Value and a.tacifc_XXitemTrnLineAllocations_IsDelete =0) and tac_itemTrnLine_IsDelete=0"

            Dim da As New SqlClient.SqlDataAdapter(sqlQueryView, CompanyAccount.CurrentCompany.BELMEVELConnectionString)
            Dim dt As New DataTable
            da.Fill(dt)
            ' ToTable(True) keeps one row per distinct header value, so each ID is checked only
            ' once.
            Dim dtDistinct As DataTable = dt.DefaultView.ToTable(True)

            If Not dtDistinct Is Nothing Then

                ' Select() returns an array, so rows can be deleted while it is being iterated.
                For Each Row As DataRow In dtDistinct.Select()

                    If Not Row.Item(0) = 0 Then
                        Dim blnFlag As Boolean = CheckBeforDelete(Row.Item(0))
                        If blnFlag Then
                            Row.Delete()
                        End If
                    Else
                        BELMEVEL.GlobalFunction.LogException("tac_purchaseEntry, PrimaryKey is :" & Row.Item(0), New Exception, True)

                    End If

                Next
                ' AcceptChanges drops the rows marked deleted, leaving the IDs that failed the
                ' check and the zero IDs that were logged.
                dtDistinct.AcceptChanges()
                Return dtDistinct
            Else
                Return Nothing
            End If
        Catch ex As Exception

        End Try
    End Function


End Class
