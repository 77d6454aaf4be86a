''' <summary>
''' The open company's settings the formatting helpers read (gCompany): its database and how its
''' currency is written.
''' </summary>
Public Class CompanySettings
    ''' <summary>The company database on the server (its data location).</summary>
    Public Database As String
    ''' <summary>Culture name whose number format amounts follow, e.g. "en-IN".</summary>
    Public SymbolPosition As String = "en-IN"
    Public CurrencySymbol As String = gRUPees
    Public DecimalPlaces As Integer = 2
    Public SuffixedSymbol As Boolean
    Public SpaceBtwSymbol As Boolean
    Public InMillions As Boolean
End Class
