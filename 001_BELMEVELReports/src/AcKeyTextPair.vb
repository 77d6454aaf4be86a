Namespace Global.BELMEVEL.UI.Controls
    ''' <summary>
    ''' An account entry of a ledger list: its key, the name shown and its chart-of-accounts chapter.
    ''' </summary>
    Public Class AcKeyTextPair
        Public Property Key As String
        Public Property Text As String
        Public Property Chapter As BELMEVEL.Reports.ChartOfAcctsChapterCode

        Public Sub New(ByVal key As String, ByVal text As String, ByVal chapter As BELMEVEL.Reports.ChartOfAcctsChapterCode)
            Me.Key = key
            Me.Text = text
            Me.Chapter = chapter
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
End Namespace
