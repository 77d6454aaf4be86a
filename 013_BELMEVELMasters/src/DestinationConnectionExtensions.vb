Imports System.Runtime.CompilerServices

''' <summary>The masters' views of the company a connection reaches (CurrentCompany.View).</summary>
Public Module DestinationConnectionExtensions
    <Extension()> _
    Public Function View(ByVal company As DestinationConnection) As CompanyView
        Return New CompanyView()
    End Function
End Module
