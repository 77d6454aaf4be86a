' Per-instance state for an Excel export through Syncfusion XlsIO, built around one voucher ID
' given to the constructor. The workbook, worksheet, Hashtable, payment table, word array and
' display options are private instance fields, so every method of one object sees the same values.
' Options is typed Object.
Imports DAL, UtilityLibrary, DRADEREL, Syncfusion.XlsIO
Public Class TDSChallanPayment
    Private workbook As IWorkbook
    Dim sheet As IWorksheet
    Dim VID As Integer
    Dim ht As Hashtable
    Dim dtPymt As DataTable
    Private displayOptions As ParamTDSChallanPayment
    Private InWord() As String
    Public Sub New(ByVal VouchersID As Integer)

    End Sub
    Public Property Options() As Object
        Get

        End Get
        Set(ByVal value As Object)

        End Set
    End Property
    Private Function AmtInWord(ByVal amt As Integer) As String

    End Function
    ''' <summary>
    ''' The class does not implement IDisposable, so a Using block cannot call this; callers must
    ''' invoke it themselves.
    ''' </summary>
    Public Sub Dispose()
    End Sub
    Public Sub ExcelExport()

    End Sub
    Private Sub FillNumbers()

    End Sub
    Private Function LoadData() As Boolean

    End Function

    Private Function getNewRefPymtData() As DataTable

    End Function

    Private Function getTDSTaxAmount(ByVal paidAmt As Decimal, ByVal Cess As Decimal, Optional ByVal Surcharge As Decimal = 0) As Decimal

    End Function

    Private Function GetData() As DataTable

    End Function
    Private Sub getTotalInWords(ByVal total As Double)
    End Sub
    Private Function GetFolder() As String

    End Function
    Private Function GetGeneratedSTFileName() As String


    End Function
End Class
