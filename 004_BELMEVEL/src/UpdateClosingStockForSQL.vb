' Adds inventory transaction lines to XQRT_SQL_INVENTORY, one pass per row already in that table
' whose MNUMBER is a ledger on SQL_TRNINVENTORY lines. Those lines must belong to voucher types
' listed in SQL_COMMON for eFormName.VoucherType with a PRODUCTCODE. For each such ledger it reads
' the opening rate, value and quantity from SQL_INVENTORY. It then runs one INSERT ... SELECT
' joining SQL_TRNINVENTORY to SQL_TRNACCOUNTS on COMP_VOUCHERNUMBER. Update runs only
' UpdateClosingStock; UpdateClosingStockUsingOpeningBalance repeats the walk with a different
' duplicate test, and IsProceed asks a stored procedure about one voucher. Each method opens its
' own client-side ADODB connection.
Imports System.Math
Public Class UpdateClosingStockForSQL
    Inherits BaseUpdateData

    Private Sub UpdateClosingStock()
        Dim cnTarget As New ADODB.Connection
        ' A client-side cursor gives an exact RecordCount and a static copy of the rows. Lines
        ' inserted into XQRT_SQL_INVENTORY during the loop therefore never appear in the recordset
        ' being walked.
        cnTarget.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        cnTarget.Open(gCon.GetDestinationProvider & GetDatabase)

        Dim rsSqlMasterInventory As New ADODB.Recordset
        Try
        Dim strSql As String
        ' Ledgers are visited by sorder, highest first.
        strSql = "SELECT * FROM XQRT_SQL_INVENTORY where mnumber in (SELECT distinct LEDGER_MNO FROM SQL_TRNINVENTORY where VOUCHERTYPEID in (SELECT SQL_COMMON.MNUMBER FROM SQL_COMMON WHERE SQL_COMMON.FORM = '" & eFormName.VoucherType & "' and SQL_COMMON.PRODUCTCODE Is Not Null)) order by sorder desc"
        rsSqlMasterInventory.Open(strSql, cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)

        Dim sngRateOfInventory, sngClosingValue, sngClosingQty As Single

        With rsSqlMasterInventory
            Do While Not .EOF
                ' MNUMBER is converted to Integer, so a Null or non-numeric value raises here and
                ' the Finally block still closes everything.
                Dim LedgerNo As Integer = rsSqlMasterInventory.Fields("MNUMBER").Value

                'Opening Balance .....!
                Dim ldrsOpeningBalance As New ADODB.Recordset
                Dim sSqlOpeningBalance As String

                sSqlOpeningBalance = "SELECT OpeningRate,OPENINGVALUE,OPENINGQTY FROM SQL_INVENTORY WHERE MNUMBER = " & LedgerNo
                ldrsOpeningBalance.Open(sSqlOpeningBalance, cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)
                ' When SQL_INVENTORY has no row for the ledger, the three Singles keep the
                ' previous ledger's values, or 0 for the first ledger.
                If ldrsOpeningBalance.RecordCount <> 0 Then
                    sngRateOfInventory = ldrsOpeningBalance.Fields.Item("OpeningRate").Value
                    sngClosingValue = ldrsOpeningBalance.Fields.Item("OPENINGVALUE").Value
                    sngClosingQty = ldrsOpeningBalance.Fields.Item("OPENINGQTY").Value
                End If
                ldrsOpeningBalance.Close()

                'Query for Adding the Normal Ledger, This query will work alone as because the Parameters are not Connected ..!
                Dim sSql As String

                ' Inserts one row per inventory line whose voucher has an accounts line for
                ' LedgerNo, matched on COMP_VOUCHERNUMBER. A line already copied for that ledger
                ' is left out, so a second run adds only new lines.
                sSql = "INSERT INTO XQRT_SQL_INVENTORY ( SQL_TRNINVENTORY_MNUMBER, ITEMNAME, VOUCHERTYPENO, VOUCHERNO, VOUCHERDATE, VOUCHERTYPEABBR, VOUCHERTYPEID ,QTY, RATE, AMOUNT, MRPRATE )" & _
                "SELECT SQL_TRNINVENTORY.MNUMBER,    SQL_TRNACCOUNTS.LEDGER, SQL_TRNACCOUNTS.VOUCHERTYPENO, SQL_TRNACCOUNTS.VOUCHERNO, SQL_TRNACCOUNTS.VOUCHERDATE, SQL_TRNACCOUNTS.VOUCHERTYPEABBR, SQL_TRNACCOUNTS.VOUCHERTYPEID," & _
                " SQL_TRNINVENTORY.NUMBER01, SQL_TRNINVENTORY.ITEMRATE, SQL_TRNINVENTORY.ITEMAMOUNT, SQL_TRNINVENTORY.ITEMPRIMARYMRP" & _
                " FROM SQL_TRNINVENTORY,SQL_TRNACCOUNTS" & _
                " WHERE" & _
                " SQL_TRNINVENTORY.COMP_VOUCHERNUMBER = SQL_TRNACCOUNTS.COMP_VOUCHERNUMBER  And " & _
                " Not Exists (SELECT * FROM XQRT_SQL_INVENTORY X WHERE X.SQL_TRNINVENTORY_MNUMBER = SQL_TRNINVENTORY.MNUMBER And X.ITEMNAME = SQL_TRNACCOUNTS.LEDGER) And " & _
                " SQL_TRNACCOUNTS.LEDGER_MNO = " & LedgerNo

                ' adExecuteNoRecords tells ADO the statement returns no rows, so no recordset is
                ' built for it.
                cnTarget.Execute(sSql, , ADODB.ExecuteOptionEnum.adExecuteNoRecords)

            .MoveNext()

            Loop
        End With
        Finally
            ' Closes the outer recordset only if it is open, and always closes the connection,
            ' even when a query failed.
            If rsSqlMasterInventory.State <> ADODB.ObjectStateEnum.adStateClosed Then rsSqlMasterInventory.Close()
            cnTarget.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same walk as UpdateClosingStock, with a different duplicate test. An accounts line is
    ''' skipped when its COMP_VOUCHERNUMBER is found among XQRT_SQL_INVENTORY rows with DELETEFLAG 0
    ''' whose COMP_VOUCHERNUMBER equals that line's TRACKNUMBER.
    ''' </summary>
    Private Sub UpdateClosingStockUsingOpeningBalance()
        Dim cnTarget As New ADODB.Connection
        cnTarget.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        cnTarget.Open(gCon.GetDestinationProvider & GetDatabase)

        Dim rsSqlMasterInventory As New ADODB.Recordset
        Dim strSql As String
        strSql = "SELECT * FROM XQRT_SQL_INVENTORY where mnumber in (SELECT distinct LEDGER_MNO FROM SQL_TRNINVENTORY where VOUCHERTYPEID in (SELECT SQL_COMMON.MNUMBER FROM SQL_COMMON WHERE SQL_COMMON.FORM = '" & eFormName.VoucherType & "' and SQL_COMMON.PRODUCTCODE Is Not Null)) order by sorder desc"
        rsSqlMasterInventory.Open(strSql, cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)

        Dim sngRateOfInventory, sngClosingValue, sngClosingQty As Single

        With rsSqlMasterInventory
            Do While Not .EOF

                Dim LedgerNo As Integer = rsSqlMasterInventory.Fields("MNUMBER").Value

                'Opening Balance .....!
                Dim ldrsOpeningBalance As New ADODB.Recordset
                Dim sSqlOpeningBalance As String

                sSqlOpeningBalance = "SELECT OpeningRate,OPENINGVALUE,OPENINGQTY FROM SQL_INVENTORY WHERE MNUMBER = " & LedgerNo
                ldrsOpeningBalance.Open(sSqlOpeningBalance, cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)
                If ldrsOpeningBalance.RecordCount <> 0 Then
                    sngRateOfInventory = ldrsOpeningBalance.Fields.Item("OpeningRate").Value
                    sngClosingValue = ldrsOpeningBalance.Fields.Item("OPENINGVALUE").Value
                    sngClosingQty = ldrsOpeningBalance.Fields.Item("OPENINGQTY").Value
                End If

                Dim qryUpdate As String

                'Query for Adding the Normal Ledger, This query will work alone as because the Parameters are not Connected ..!
                Dim sSql As String

                sSql = "INSERT INTO XQRT_SQL_INVENTORY ( SQL_TRNINVENTORY_MNUMBER, ITEMNAME, VOUCHERTYPENO, VOUCHERNO, VOUCHERDATE, VOUCHERTYPEABBR, VOUCHERTYPEID ,QTY, RATE, AMOUNT, MRPRATE )" & _
                "SELECT SQL_TRNINVENTORY.MNUMBER, SQL_TRNACCOUNTS.LEDGER, SQL_TRNACCOUNTS.VOUCHERTYPENO, SQL_TRNACCOUNTS.VOUCHERNO, SQL_TRNACCOUNTS.VOUCHERDATE, SQL_TRNACCOUNTS.VOUCHERTYPEABBR, SQL_TRNACCOUNTS.VOUCHERTYPEID," & _
                " SQL_TRNINVENTORY.NUMBER01, SQL_TRNINVENTORY.ITEMRATE, SQL_TRNINVENTORY.ITEMAMOUNT, SQL_TRNINVENTORY.ITEMPRIMARYMRP" & _
                " FROM SQL_TRNINVENTORY INNER JOIN SQL_TRNACCOUNTS ON SQL_TRNINVENTORY.COMP_VOUCHERNUMBER = SQL_TRNACCOUNTS.COMP_VOUCHERNUMBER" & _
                " WHERE" & _
                " SQL_TRNACCOUNTS.COMP_VOUCHERNUMBER Not In (SELECT XQRT_SQL_INVENTORY.COMP_VOUCHERNUMBER FROM XQRT_SQL_INVENTORY WHERE XQRT_SQL_INVENTORY.DELETEFLAG = 0 and COMP_VOUCHERNUMBER = SQL_TRNACCOUNTS.TRACKNUMBER) And " & _
                " SQL_TRNACCOUNTS.LEDGER_MNO = " & LedgerNo

                cnTarget.Execute(sSql, , ADODB.ExecuteOptionEnum.adExecuteNoRecords)

                .MoveNext()

            Loop
        End With

    End Sub

    ''' <summary>
    ''' Runs USP_FOR_VOUCHERTYPEISACCOUNTLEDGER with the voucher type abbreviation and track number
    ''' as varchar(70) inputs. Any returned row gives False and none gives True; the client-side
    ''' cursor makes that count exact.
    ''' </summary>
    Private Function IsProceed(ByVal VoucherTypeAbbr As String, ByVal TrackNo As String) As Boolean
        Dim cnTarget As New ADODB.Connection
        cnTarget.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        cnTarget.Open(gCon.GetDestinationProvider & GetDatabase)

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnTarget
        cmd.CommandText = "USP_FOR_VOUCHERTYPEISACCOUNTLEDGER"
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdStoredProc
        Dim p As ADODB.Parameter
        p = cmd.CreateParameter("@VOUCHERTYPEABBR", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 70, VoucherTypeAbbr)
        cmd.Parameters.Append(p)
        p = cmd.CreateParameter("@TRACKNO", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 70, TrackNo)
        cmd.Parameters.Append(p)

        Dim rs As ADODB.Recordset = cmd.Execute()
        If rs.RecordCount <> 0 Then
            Return False
        End If

        Return True
    End Function

#Region "Implementation of Abstract Base Class"

    ''' <summary>
    ''' Only UpdateClosingStock runs, and it takes its connection from GetDatabase rather than
    ''' sDataLocation.
    ''' </summary>
    Public Overrides Sub Update(ByVal sDataLocation As String)
        UpdateClosingStock()
    End Sub

#End Region

End Class
