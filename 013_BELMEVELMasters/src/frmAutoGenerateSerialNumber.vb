Public Class frmAutoGenerateSerialNumber

#Region "Data"

    Private ExistingCount As Integer
    Private MaxCount As Integer
#End Region


    Public Function GetData() As String()

    End Function

    ''' <summary>
    ''' When a caller omits the increment, it defaults to 1, so consecutive serial numbers are
    ''' produced.
    ''' </summary>
    Private Function GenerateSerialNumbers(ByVal serialNumber As String, ByVal count As Integer, Optional ByVal increment As Integer = 1) As String()

    End Function

    Private Sub frmAutoGenerateSerialNumber_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)

    End Sub

    ''' <summary>
    ''' Both counts are passed by value.
    ''' </summary>
    Public Sub New(ByVal Qty As Integer, ByVal ExistingSerialNoCount As Integer)

    End Sub

End Class
