''' <summary>
''' Five string fields of collector and assessment details. Like IServiceTaxDetails, they are
''' persisted through parameterless Save, Load and Reset.
''' </summary>
Public Interface ITCSDetails
#Region "Properties"
    Property TaxAssessmentNumber() As String
    Property IncomeTaxCircle() As String
    Property CollectorType() As String
    Property NameOfPerson() As String
    Property Designation() As String
#End Region
#Region "Methods"
    Sub Save()
    Sub Load()
    Sub Reset()
#End Region
End Interface
