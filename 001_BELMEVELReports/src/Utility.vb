''' <summary>
''' The session helpers the reports call as Utility.X: the user logged in and the information
''' message box.
''' </summary>
Public NotInheritable Class Utility
    Private Sub New()
    End Sub

    ''' <summary>The name of the user logged in.</summary>
    Public Shared ReadOnly Property G_CUR_USER() As String
        Get
            Return gUser.FullName
        End Get
    End Property

    ''' <summary>The first report column after the row header.</summary>
    Public Const rCol As Integer = 1
    ''' <summary>The heading of the reports' quantity columns.</summary>
    Public Const QuantityHeader As String = "Quantity"
    ''' <summary>Whether report rows are painted in alternating colours.</summary>
    Public Shared Property RowBackColor() As Boolean = True

    ''' <summary>A date (given as text) in the reports' date format, e.g. 1-Apr-2026.</summary>
    Public Shared Function FormatDate(ByVal value As String) As String
        Return Format(CDate(value), "d-MMM-yyyy")
    End Function

    ''' <summary>Shows an information message with an OK button.</summary>
    Public Shared Sub ShowInfoMessageDialog(ByVal message As String, ByVal caption As String)
        MessageBox.Show(message, caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>Conversions of report values to the texts the reports show.</summary>
    Public NotInheritable Class Convert
        Private Sub New()
        End Sub

        ''' <summary>The period from fromDate to toDate, e.g. "1-Apr-2026 to 31-Mar-2027".</summary>
        Public Shared Function DateRange(ByVal fromDate As Object, ByVal toDate As Object) As String
            Return Format(CDate(fromDate), "d-MMM-yyyy") & " to " & Format(CDate(toDate), "d-MMM-yyyy")
        End Function
    End Class
End Class
