''' <summary>
''' Application-wide settings of the voucher screens: the voucher entry plan (financial year
''' bounds), features per voucher type, decimal places and cached master tables.
''' </summary>
Public Module GlobalClass

    ''' <summary>Financial-year bounds of the voucher date boxes.</summary>
    Public ReadOnly myVoucherEntryPlan As New VoucherEntryPlan

    ''' <summary>Decimal places of quantities and amounts.</summary>
    Public DecimalPlace As Integer = 2

    Private ReadOnly cache As New Dictionary(Of Type, DataTable)

    ''' <summary>Guess: whether the feature is on for the voucher type (abbreviation), read from the FEATURES table; off when not recorded.</summary>
    Public Function FeatureReader(ByVal feature As FEATURES_DESC, ByVal voucherTypeAbbr As String) As Boolean
        Try
            Dim dt As DataTable = New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT Enabled FROM Features WHERE FeatureName = @p0 AND VoucherTypeAbbr = @p1", feature.ToString(), voucherTypeAbbr)
            Return dt IsNot Nothing AndAlso dt.Rows.Count > 0 AndAlso CBool(dt.Rows(0)(0))
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>The rows of a master table (VoucherType), read once and kept.</summary>
    Public Function GetCachedDataSet(ByVal master As Type) As DataTable
        If Not cache.ContainsKey(master) Then cache(master) = New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT * FROM " & master.Name)
        Return cache(master)
    End Function
End Module
