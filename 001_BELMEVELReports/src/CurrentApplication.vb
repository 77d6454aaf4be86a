''' <summary>The open company's application settings by name, as the reports read them.</summary>
Public NotInheritable Class CurrentApplication
    Private Sub New()
    End Sub

    ''' <summary>
    ''' The company setting named name (CompanyStringSettings: ShowMultiCurrency, ISRUPEE ...);
    ''' "False" when the company has none set, so the on/off settings read as off.
    ''' </summary>
    Public Shared ReadOnly Property PropertyList(ByVal name As String) As Object
        Get
            Dim value As String = gCompanyStringSettings.GetSetting(name)
            If String.IsNullOrEmpty(value) Then Return "False"
            Return value
        End Get
    End Property
End Class
