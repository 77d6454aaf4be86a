''' <summary>
''' Sets each listed date column, in every row, to one date. Update stores nDate in NewDate, runs
''' UpdateDateField and then hides Progress. UpdateDateField sends eight UPDATE statements without
''' WHERE inside one transaction, each date formatted with GetSysFormat("d") and quoted. If any
''' statement fails, all are rolled back, an error report goes out through CSLMail when CSLMailCom
''' is True, and ErrorNumber becomes 2. The connection is closed in both cases.
''' </summary>
Public Class UpdateDateFields
    Inherits BaseUpdateData

    Private NewDate As Date
    Dim cTarget As ADOX.CatalogClass
  

    Public Sub Update(ByVal sDataLocation As String, ByVal nDate As Date)
        NewDate = nDate
        UpdateDateField()
        Progress.Hide()
    End Sub
    Private Sub UpdateDateField()
        Dim cnTarget As New ADODB.Connection
        cnTarget.Open(gCon.GetDestinationProvider & GetDatabase)
        ' Begun before the first UPDATE, so the eight tables change together or not at all.
        cnTarget.BeginTrans()


        Dim rsTarget As New ADODB.Recordset
        Dim strQry As String
        Try
            'Changes the single Quotes to dual single quotes
            strQry = "UPDATE TRN_COST_Centre SET DATE = '" & Format(NewDate, GetSysFormat("d")).Replace("'", "''") & "'"
            cnTarget.Execute(strQry)

            strQry = "UPDATE TRN_BILLALLOC SET BILLDATE = '" & Format(NewDate, GetSysFormat("d")).Replace("'", "''") & "', BILLFINALDATE = '" & Format(NewDate, GetSysFormat("d")).Replace("'", "''") & "'"
            cnTarget.Execute(strQry)
            strQry = "UPDATE TRN_ACCOUNTS SET VOUCHER_DATE = '" & Format(NewDate, GetSysFormat("d")).Replace("'", "''") & "'"
            cnTarget.Execute(strQry)

            strQry = "UPDATE TRN_BANK SET INSTRUMENT_DATE = '" & Format(NewDate, GetSysFormat("d")).Replace("'", "''") & "'"
            cnTarget.Execute(strQry)

            strQry = "UPDATE MST_GROUP SET INTERESTCALCSTARTDATE = '" & Format(NewDate, GetSysFormat("d")).Replace("'", "''") & "', INTERESTCALCENDDATE = '" & Format(NewDate, GetSysFormat("d")).Replace("'", "''") & "'"
            cnTarget.Execute(strQry)
            strQry = "UPDATE MST_LEDGER SET INTERESTCALCSTARTDATE = '" & Format(NewDate, GetSysFormat("d")).Replace("'", "''") & "', INTERESTCALCENDDATE = '" & Format(NewDate, GetSysFormat("d")).Replace("'", "''") & "'"
            cnTarget.Execute(strQry)
            strQry = "UPDATE TRN_INVENTORY SET EXPIRYDATE = '" & Format(NewDate, GetSysFormat("d")).Replace("'", "''") & "'"
            cnTarget.Execute(strQry)
            strQry = "UPDATE TRN_BATCH SET EXPIRYDATE = '" & Format(NewDate, GetSysFormat("d")).Replace("'", "''") & "'"
            cnTarget.Execute(strQry)
            cnTarget.CommitTrans()
        Catch ex As Exception
            ' The rollback undoes every UPDATE already run. The exception is not raised again, so
            ' callers learn of the failure only through ErrorNumber.
            cnTarget.RollbackTrans()
            If CSLMailCom = True Then
                Dim mailCom As New CSLMail.CSLMailClass
                mailCom.MailTitle = "Release24Feb2010Score134_BELMEVEL"
                mailCom.MailBody = "As there is some error {" & ErrorMsg & " " & ex.Message & "} in Release24Feb2010Score134_BELMEVEL " & " for Company " & gCompanyName

                mailCom.MailToAddress = "support@vendor.example,developer@vendor.example"
                mailCom.Send()
            End If
            ErrorNumber = 2
        End Try
        cnTarget.Close()

    End Sub

End Class
