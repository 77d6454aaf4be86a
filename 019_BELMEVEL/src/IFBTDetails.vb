''' <summary>
''' Declares FBT assessee fields, with type and category each held as a name and as an Integer ID,
''' plus parameterless Save, Load and Reset.
''' </summary>
Public Interface IFBTDetails
#Region "Properties"

#Region "Local"

    Property AssesseeType() As String
    Property AssesseeTypeID() As Integer
    Property IsSurchargeApplicable() As Boolean
    Property AssesseeCategory() As String
    Property AssesseeCategoryID() As Integer
    Property PanIncomeTaxNumber() As String

#End Region

#End Region

#Region "Methods"
    'Functions for Data Access Operations
    Sub [Save]()

    Sub Load()

    Sub [Reset]()


#End Region
End Interface
