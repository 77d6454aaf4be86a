''' <summary>
''' Turns a typed serial number, a count and an increment into a list of serial numbers, with the
''' count prefilled as the number still missing; the caller reads the list through GetData after the
''' dialog closes.
''' </summary>
Public Class frmAutoGenerateSerialNumber

#Region "Data"

    Private ExistingCount As Integer
    Private MaxCount As Integer
#End Region


    Public Function GetData() As String()
        ' Val reads the leading number of the text, so a non-numeric count gives 0 and the result
        ' is Nothing; an increment below 1 is raised to 1.
        If Trim(txtSerialNumber.Text) = "" OrElse Val(txtCount.Text) < 1 Then Return Nothing
        Return GenerateSerialNumbers(Trim(txtSerialNumber.Text), CInt(Val(txtCount.Text)), CInt(Math.Max(1, Val(txtIncrement.Text))))
    End Function

    Private Function GenerateSerialNumbers(ByVal serialNumber As String, ByVal count As Integer, Optional ByVal increment As Integer = 1) As String()
        ' The trailing digits are counted up; what comes before them is kept, and so is their width.
        Dim digits As Integer = 0
        While digits < serialNumber.Length AndAlso Char.IsDigit(serialNumber(serialNumber.Length - 1 - digits))
            digits += 1
        End While
        Dim prefix As String = serialNumber.Substring(0, serialNumber.Length - digits)
        ' With no trailing digits the numbering starts at 1, so SN gives SN1, SN2.
        Dim start As Long = If(digits = 0, 1, CLng(serialNumber.Substring(prefix.Length)))
        Dim numbers(count - 1) As String
        For i As Integer = 0 To count - 1
            ' The zero-padded format keeps the width but grows past it: INV0098 with count 3 gives
            ' INV0098, INV0099, INV0100, and A9 with count 2 gives A9, A10.
            numbers(i) = prefix & (start + i * increment).ToString(New String("0"c, Math.Max(digits, 1)))
        Next
        Return numbers
    End Function

    Private Sub frmAutoGenerateSerialNumber_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)

    End Sub

    Public Sub New(ByVal Qty As Integer, ByVal ExistingSerialNoCount As Integer)
        InitializeComponent()
        MaxCount = Qty
        ExistingCount = ExistingSerialNoCount
        ' Qty 10 with 4 existing prefills 6, and more existing than Qty prefills 0.
        txtCount.Text = CStr(Math.Max(0, MaxCount - ExistingCount))
    End Sub

End Class
