Namespace Global.TaxProCode
    ''' <summary>
    ''' Company display settings the progress dialogs read: with HideProgressBar set they leave out
    ''' their wait note.
    ''' </summary>
    Public Module CompanyInfo
        Public Property HideProgressBar() As Boolean
    End Module
End Namespace
