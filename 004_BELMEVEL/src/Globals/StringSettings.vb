''' <summary>
''' A company's text settings (gCompanyStringSettings), by name: what godowns are called,
''' whether service tax applies, the service-tax registration and excise office details. They
''' live in the company table CompanyStringSettings (SettingName, SettingValue); a name without a
''' row has its default value.
''' </summary>
Public Class StringSettings
    Public Const ApplyServiceTax As String = "ApplyServiceTax"
    Public Const GodownMastersSingularTitle As String = "GodownMastersSingularTitle"
    Public Const GodownMastersPluralTitle As String = "GodownMastersPluralTitle"
    Public Const RegistrationNo As String = "RegistrationNo"
    Public Const AssessableCode As String = "AssessableCode"
    Public Const ServiceCategoryName As String = "ServiceCategoryName"
    Public Const TypeofOrganization As String = "TypeofOrganization"
    Public Const CreditAdjustment As String = "CreditAdjustment"
    Public Const BankName As String = "BankName"
    Public Const BankCode As String = "BankCode"
    Public Const BankAddress As String = "BankAddress"
    Public Const RangeName As String = "RangeName"
    Public Const RangeCode As String = "RangeCode"
    Public Const DivisionName As String = "DivisionName"
    Public Const DivisionCode As String = "DivisionCode"
    Public Const CommissionarateName As String = "CommissionarateName"
    Public Const CommissionarateCode As String = "CommissionarateCode"
    Public Const ValuationMethod As String = "ValuationMethod"
    Public Const PriceDecimalDigits As String = "PriceDecimalDigits"

    Private mValues As Dictionary(Of String, String)

    Public Shared Function GetDefaultStringSetting(ByVal name As String) As String
        Select Case name
            Case GodownMastersSingularTitle
                Return "Godown"
            Case GodownMastersPluralTitle
                Return "Godowns"
            Case ApplyServiceTax
                Return "0"
            Case PriceDecimalDigits
                Return "2"
            Case Else
                Return ""
        End Select
    End Function

    Public Function GetSetting(ByVal name As String) As String
        If mValues Is Nothing Then Reload()
        Dim value As String = Nothing
        If mValues.TryGetValue(name, value) Then Return value
        Return GetDefaultStringSetting(name)
    End Function

    ''' <summary>
    ''' Reads the settings of the current company again.
    ''' </summary>
    Public Sub Reload()
        mValues = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Try
            For Each row As DataRow In cDBMisc.GetDataTableSQL("SELECT SettingName, SettingValue FROM CompanyStringSettings").Rows
                mValues(CStr(row(0))) = CheckNullString(row(1))
            Next
        Catch ex As SqlClient.SqlException
            ' No settings table: every name has its default.
        End Try
    End Sub
End Class
