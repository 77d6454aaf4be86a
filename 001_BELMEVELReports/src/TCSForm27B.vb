' Declares an Excel export built on Syncfusion XlsIO. It keeps a workbook and a worksheet, two
' DataTables, a Hashtable and ParamTCS27B display options as instance state, so its private steps
' share that state instead of passing it. Public functions return folder and file-name strings for
' the export.
Imports BELMEVEL.DAL
Imports BELMEVEL.TransactionManagement
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Syncfusion.XlsIO
Imports Nini.Config

<Serializable()> _
Public Class TCSForm27B
    'these are the member variables 
    Dim DisplayOptions As ParamTCS27B
    ''' <summary>
    ''' XlsIO workbook and the worksheet held in Sheet are instance fields, so they stay open across
    ''' the private fill and report steps until replaced.
    ''' </summary>
    Dim workbook As IWorkbook
    Dim dtMain As DataTable
    Dim dtTDSPaid As DataTable
    Dim ht As Hashtable
    Dim Sheet As IWorksheet

    ''' <summary>
    ''' Typed as Object rather than ParamTCS27B, so callers can assign any options object through
    ''' this property.
    ''' </summary>
    Public Property Options() As Object
        Get

        End Get
        Set(ByVal value As Object)

        End Set
    End Property

    Public Sub ExcelExport()

    End Sub

    Private Sub FillDataTables()

    End Sub


    Private Function GetTotalAmountIfIgnoreExemptionLimitIsFALSE() As DataTable

    End Function

    Private Sub GetForm27AReport()

    End Sub
    Private Sub GetForm27BReport()

    End Sub


    Public Function GetTDSFolder() As String

    End Function
    Public Function GetTCSFolder() As String


    End Function
    Public Function GetGeneratedSTFileName() As String

    End Function
End Class
