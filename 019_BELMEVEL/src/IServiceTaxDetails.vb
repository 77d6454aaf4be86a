''' <summary>
''' Registration, jurisdiction and bank details for service tax, kept as plain properties. Save,
''' Load and Reset persist them instead of a view.
''' </summary>
Public Interface IServiceTaxDetails
#Region "Properties"
    Property RegistrationNo() As String
    Property RegistrationDate() As Date
    Property AssessableCode() As String
    Property TypeofOrganisation() As String
    Property ServiceCategoryName() As String
    Property CreditAdjustment() As Decimal
    Property DivisionCode() As String
    Property DivisionName() As String
    Property RangeCode() As String
    Property RangeName() As String
    Property CommissionarateCode() As String
    Property CommissionarateName() As String
    Property BankCode() As String
    Property BankName() As String
    Property BankAddress() As String
#End Region

#Region "Methods"
    ''' <summary>
    ''' Save, Load and Reset all take no arguments, so any record key must come from the
    ''' implementing object itself.
    ''' </summary>
    Sub Save()
    Sub Load()
    Sub Reset()
#End Region

End Interface
