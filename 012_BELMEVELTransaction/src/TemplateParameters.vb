''' <summary>
''' Holds a print template's layout values as public fields: integer body and page sizes, a paper
''' kind string, four Double margins, and string repeat-header, DOS-printing and CPI settings.
''' </summary>
Public Class TemplateParameters
    Public TemplateBodyWidth As Integer
    Public TemplatePageWidth As Integer
    Public TemplatePageHeight As Integer
    Public TemplatePaperKind As String
    Public TemplateLeftMargin As Double
    Public TemplateTopMargin As Double
    Public TemplateRightMargin As Double
    Public TemplateBottomMargin As Double
    Public TemplateRepeatHeader As String
    Public TemplateDosPrintingEnabled As String
    Public TemplateCPI As String
    Public TemplateSpaceBetweenColumns As Integer
End Class
