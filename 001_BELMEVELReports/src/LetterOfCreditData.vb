Imports BELMEVEL.Reports.Collection

''' <summary>
''' Options and DisplayOptions are the same field, so setting either one changes both.
''' </summary>
<Serializable()> Public Class LetterOfCreditData
    Implements IReportData

    Private Data As LetterOfCredit.Data
    Public DisplayOptions As ParamLetterOfCredit

    Public Function GetData() As Object Implements IReportData.GetData
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Me.DisplayOptions
        End Get
        Set(ByVal Value As Object)
            Me.DisplayOptions = Value
        End Set
    End Property

    Private Sub PutLCData()

    End Sub
End Class
