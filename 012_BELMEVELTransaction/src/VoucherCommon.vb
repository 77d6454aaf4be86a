Namespace Global.BELMEVEL.Common
    ''' <summary>
    ''' Helpers the voucher screens call as Common.*: look-up lists for their combos (value in the
    ''' first column, text in the second), the voucher behind a voucher number, deleting a voucher,
    ''' and the Cr/Dr signs of a balance.
    ''' </summary>
    Public Module VoucherCommon
        Public Const sCredit As String = "Cr"
        Public Const sDebit As String = "Dr"

        ''' <summary>The first and last day of the company's books (the current financial year).</summary>
        Public ReadOnly Property ApplicationStartDate() As Date
            Get
                Return gFromDate
            End Get
        End Property
        Public ReadOnly Property ApplicationEndDate() As Date
            Get
                Return gToDate
            End Get
        End Property

        ''' <summary>Whether new batches get their numbers automatically.</summary>
        Public Property IsAutoBatchNo As Boolean

        ''' <summary>The features the licence allows (Nothing until a licence is read).</summary>
        Public Property License As BELMEVEL.License

        ''' <summary>Raises Activity on user activity; screens reset their idle timers on it.</summary>
        Public ReadOnly Property ActivityManager As New BELMEVEL.Transaction.ActivityManager

        ''' <summary>Opens the reports the voucher screens print.</summary>
        Public ReadOnly Property ReportManager As New BELMEVEL.Transaction.ReportManager

        ''' <summary>The status text the main window shows for the application (the open company's period).</summary>
        Public Property ApplnStatus As String

        ''' <summary>Sets the status text to the books' period.</summary>
        Public Sub SetApplnStatus()
            ApplnStatus = ApplicationStartDate.ToShortDateString() & " - " & ApplicationEndDate.ToShortDateString()
        End Sub

        ''' <summary>The ledgers as the combos list them (the first column is the id; LedgerName the text).</summary>
        Public Function LedgerC() As DataTable
            Return New DBMisc().GetDataTableSQL("SELECT ID, Name AS LedgerName FROM LEDGER ORDER BY Name")
        End Function

        ''' <summary>The currencies as the combos list them (the first column is the id; CCYISOCode the code).</summary>
        Public Function Currency() As DataTable
            Return GetLookupCurrency()
        End Function

        ''' <summary>Whether the screens repaint at once after a change (off while loading in bulk).</summary>
        Public RENDER As Boolean = True

        ''' <summary>An amount in the company's currency format (two decimals, grouped).</summary>
        Public Function CurrencyFormat(ByVal amount As Object) As String
            Return CDec(If(amount Is Nothing OrElse IsDBNull(amount), 0D, amount)).ToString("#,##0.00")
        End Function

        ''' <summary>Writes what the user did on a screen to the application log.</summary>
        Public Sub Log(ByVal screen As String, ByVal action As String, ByVal success As Boolean)
            Trace.WriteLine(Date.Now.ToString("s") & " " & screen & ": " & action & If(success, "", " (failed)"))
        End Sub

        ''' <summary>Tells the user the voucher of that kind and number was saved.</summary>
        Public Sub ISavedVoucherHelper(ByVal voucherType As BELMEVEL.Transaction.ENUM_VOUCHER_TYPES, ByVal voucherNo As Object)
            Log(voucherType.ToString(), "Saved " & CStr(voucherNo), True)
        End Sub

        ''' <summary>The last day of next year: the filter date that leaves nothing out.</summary>
        Public ReadOnly Property LAST_DAY_NEXT_YEAR() As Date
            Get
                Return New Date(Today.Year + 1, 12, 31)
            End Get
        End Property

        ''' <summary>Binds the combo to the table: the first column is the value, the second the text.</summary>
        Public Sub FillComboFromDT(ByVal combo As ComboBox, ByVal dt As DataTable)
            combo.DataSource = Nothing
            combo.ValueMember = dt.Columns(0).ColumnName
            combo.DisplayMember = dt.Columns(If(dt.Columns.Count > 1, 1, 0)).ColumnName
            combo.DataSource = dt
        End Sub

        Public Function GetLookup_ProductCategory() As DataTable
            Return New DBMisc().GetDataTableSQL("SELECT * FROM Categories WHERE Symbol <> '_UNDEFINED'")
        End Function

        Public Function GetLookup_Project() As DataTable
            Return New DBMisc().GetDataTableSQL("SELECT ProjectID, ProjectName FROM Project ORDER BY ProjectName")
        End Function

        Public Function GetLookupCurrency() As DataTable
            Return New DBMisc().GetDataTableSQL("SELECT Currency_ID, Currency_Name AS CCYISOCode FROM tblCurrency")
        End Function

        ''' <summary>The VouchersID of the voucher of that type and number (0 when there is none).</summary>
        Public Function GetIDByVoucherNo(ByVal voucherTypeID As Integer, ByVal voucherNo As String, ByVal action As String, ByVal formID As String) As Integer
            Dim value As Object = New DBMisc().ExecuteQueryReturnField("SELECT VouchersID FROM Vouchers WHERE VoucherTypesID = @p0 AND VoucherNumber = @p1", voucherTypeID, voucherNo)
            If value Is Nothing OrElse IsDBNull(value) Then Return 0
            Return CInt(value)
        End Function

        ''' <summary>Deletes the voucher with that VouchersID.</summary>
        Public Sub DeleteVoucher(ByVal voucherNo As String, ByVal source As String, ByVal vouchersID As Integer, ByVal formID As String, ByVal voucherType As BELMEVEL.Transaction.EnumVoucherType)
            BELMEVEL.Transaction.Log.Log("Deleting voucher " & voucherNo & " (" & source & ")", BELMEVEL.Transaction.ELoglevel.LDEBUG)
            Call New DBMisc().ExecSQLQuery("DELETE FROM Vouchers WHERE VouchersID = @p0", vouchersID)
        End Sub
    End Module
End Namespace
