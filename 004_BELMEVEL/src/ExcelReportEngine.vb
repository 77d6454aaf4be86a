' Declares a report class whose fields hold a template name, an output file name, a DataSet, a
' Hashtable and a set of XlsIO objects. These fields are shared state for the constructor and the
' private steps that run alongside CreateReport.
Imports System.Data.SqlClient
Imports Syncfusion.XlsIO

''' <summary>
''' Fills an Excel report template from the rows of a DataSet using XlsIO.
''' </summary>
Public Class ExcelReportEngine

    Private TemplateReportFile As String
    Private ReportFile As String
    Private ds As DataSet
    Private htFieldName As Hashtable

    ''' <summary>
    ''' The engine, application, workbook and both worksheets are instance fields, so each method of
    ''' the class reaches the same XlsIO objects without passing them as arguments.
    ''' </summary>
    Private excelEngine As ExcelEngine
    Private application As Syncfusion.XlsIO.IApplication
    Private workbook As IWorkbook
    Private ReportSheet As IWorksheet
    Private RangeSheet As IWorksheet

    Public Sub New(ByVal TemplateName As String, ByVal FileName As String, ByVal data As DataSet, ByVal ht As Hashtable)

    End Sub

    Public Sub CreateReport()

    End Sub

    Private Sub InitializeReport()

    End Sub

    Private Sub SetHierarchyOffset()

    End Sub

    Private Sub PrepareReport(ByVal drs As DataRow(), ByVal index As Integer)

    End Sub

    Private Sub FillData(ByVal Range As IRange, ByVal dr As DataRow, ByVal index As Integer)

    End Sub

    Private Sub SetRangeNames(Optional ByVal index As String = "")

    End Sub

    Private Sub ResetRangeInformation(ByVal current As IName, ByVal index As Integer)

    End Sub

    Private Sub RemoveRangeNames(ByVal index As Integer)

    End Sub

    Private Sub DeleteRange(ByVal Range As IRange)

    End Sub

    Private Sub RemoveAllTags()

    End Sub

    Private Sub FinalizeReport()

    End Sub

End Class
