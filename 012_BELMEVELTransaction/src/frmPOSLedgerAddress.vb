' Lets callers hand a ParamPOSAddress to the form and read it back through Parameters for
' IPOSAddress. GetSupplierAddressDatatable builds query text that joins a ledger's name, address
' and pin code.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Transaction
Imports System.Data.SqlTypes
Imports DRADEREL
Imports VSCSStartClass
Imports BELMEVEL.DAL.DAL
Imports CSCode.vscs
Imports CommandMapper

Public Class frmPOSLedgerAddress
    Implements IPOSAddress

#Region " forms Variable "
    Private mAdd As ParamPOSAddress

#End Region

#Region " Properties "


    Public Property Parameters() As ParamPOSAddress Implements IPOSAddress.Parameters
        'Property is defined to set the Field Object.
        Get
            Return mAdd
        End Get
        Set(ByVal Value As ParamPOSAddress)
            mAdd = Value
        End Set
    End Property

#End Region

    Private Function GetSupplierAddressDatatable() As DataTable

        Dim AddressQuery As String
        ' CHAR(13) separates name, address and pin so the result is one multi-line text column
        ' alongside AddressId.
        AddressQuery = "SELECT PartyAddressDetail.AddressId,  LedgerView.Name + CHAR(13) + PartyAddressDetail..Address + CHAR(13) + 'Pin : ' + PartyAddressDetail.PinCode"

    End Function

    Public Sub SetData() Implements IPOSAddress.SetData

    End Sub

End Class
