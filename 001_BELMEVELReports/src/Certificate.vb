' Holds certificate display options and a worksheet export entry point built on Syncfusion XlsIO,
' with TaxCols describing one tax payment row. Options keeps its value as ParamCertificates but
' exposes it as Object, so callers must pass that type in.
#Region "Import Namespaces"

Imports Syncfusion.XlsIO
Imports BELMEVEL.Spreadsheet
Imports BELMEVEL.DAL
Imports Nini.Config
Imports System.Drawing
Imports System.Windows.Forms
Imports BELMEVEL.UtilityLibrary

#End Region

#Region "Certificate Class"
<Serializable()> _
Public Class Certificate
  Dim workbook As IWorkbook
  Dim ht As System.Collections.Hashtable

  Private Displayoptions As ParamCertificates


#Region "Public Properties"
  Public Property Options() As Object
    Get
      Return Displayoptions
    End Get
    Set(ByVal Value As Object)
      ' CType throws InvalidCastException for any value that is not a ParamCertificates; Nothing
      ' passes through.
      Displayoptions = CType(Value, ParamCertificates)
    End Set
  End Property

#End Region
#Region "Public Method of Export"

  Public Sub ExcelExport(ByVal ar As ArrayList)

    Dim sheet As IWorksheet
    Dim taxcolls As TaxCols

  End Sub

#End Region
#Region "Private Methods"
  Private Sub FillAnexure(ByVal ar As ArrayList, ByVal pt As Point, ByVal sheet As IWorksheet, ByVal key As String)

    Dim r As Integer
    ' Makes this worksheet the active one; a Nothing sheet raises NullReferenceException here.
    sheet.Activate()


  End Sub


#End Region

#Region "TaxCols Structure"

  Public Structure TaxCols

    Dim PaymentDate As Date
    Dim AmountPaid As Decimal
    Dim IncomeTaxAmount As Decimal
    Dim Rate As Decimal
    Dim ChallanDate As String
    Dim ChallanType As String
    Dim BankName As String

  End Structure
#End Region

End Class

#End Region
