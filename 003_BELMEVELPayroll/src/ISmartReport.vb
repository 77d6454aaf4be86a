' Contract for a printable report listed as a smart list. It builds an XtraReport and its dataset
' from payment advice options, and can finalize data and print a pay sheet by ID. It also exposes
' the printing system and parameters and can build the document, and design may be allowed.
Imports DevExpress.XtraReports.UI

Public Interface ISmartReport
    Inherits ISmartList

    Function GetReport() As XtraReport

    Property Options() As ParamPaymentAdvice
    Sub FinalizeData()

    ReadOnly Property ReportName() As String
    ReadOnly Property AllowDesign() As Boolean
    Function GetReportDataset() As DataSet
    Sub PrintPaySheet(ByVal id As Object)
    Sub Customize()
    ReadOnly Property PrintingSystem() As DevExpress.XtraPrinting.PrintingSystem
    ReadOnly Property Parameters() As DevExpress.XtraReports.Parameters.ParameterCollection
    Sub CreateDocument()

End Interface
