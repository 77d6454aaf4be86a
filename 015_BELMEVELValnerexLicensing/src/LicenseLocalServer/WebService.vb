Imports System.Web.Services
Imports System.Web.Services.Protocols
Namespace LicenseLocalServer

    ''' <summary>
    ''' Client of the licence server's web service: activates a licence for a machine's digest and
    ''' creates licence files for serial numbers.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"), _
     WebServiceBindingAttribute(Name:="WebServiceSoap", [Namespace]:="http://tempuri.org/")> _
    Public Class WebService
        Inherits SoapHttpClientProtocol

        Public Sub New()
            MyBase.New()
            Me.Url = Global.BELMEVEL.Valnerex.Licensing.My.MySettings.Default.Valnerex_Licensing_LicenseLocalServer_WebService
        End Sub

        ''' <summary>The activated licence for the machine digest DS (the reply's first part).</summary>
        <SoapDocumentMethodAttribute("http://tempuri.org/GetActivatedLicense", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)> _
        Public Function GetActivatedLicense(ByVal DS As String) As Byte()
            Dim results() As Object = Me.Invoke("GetActivatedLicense", New Object() {DS})
            Return CType(results(0), Byte())
        End Function

        ''' <summary>Creates the licence file of a serial number; True when it was created.</summary>
        <SoapDocumentMethodAttribute("http://tempuri.org/CreateLicenseFile", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)> _
        Public Function CreateLicenseFile(ByVal SerialNumber As String) As Boolean
            Dim results() As Object = Me.Invoke("CreateLicenseFile", New Object() {SerialNumber})
            Return CType(results(0), Boolean)
        End Function

    End Class

End Namespace
