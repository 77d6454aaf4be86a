''' <summary>
''' An indent row under an LC master: opening date, indentor, proforma invoice, material and
''' supplier names, and total quantity and value in a Currency. It owns raw-material rows, made by
''' CreateRawMaterialInformationRow and listed by RawMaterialInformation.
''' </summary>
Public Interface ILCIndentInformation
    Inherits IBaseChildEntity

    Property LCOpeningDate() As Date
    Property IndentorName() As String
    Property ProformaInvoiceNo() As String
    Property ProformaInvoiceDate() As Date
    Property NameOfMaterials() As String
    Property SupplierName() As String
    Property TotalIndentQuantity() As Decimal
    Property TotalIndentValue() As Decimal
    Property Currency() As ICurrency

    ReadOnly Property View() As ILCIndentInformationView
    ReadOnly Property RawMaterialInformation() As ILCRawMaterialInformationView
    Function CreateRawMaterialInformationRow() As ILCRawMaterialInformation

End Interface
