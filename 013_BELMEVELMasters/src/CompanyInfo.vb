Namespace Global.TaxProCode
    ''' <summary>
    ''' Company display settings the progress dialogs read: with HideProgressBar set they leave out
    ''' their wait note. The POS line display greets with the company's name.
    ''' </summary>
    Public Module CompanyInfo
        Public Property HideProgressBar() As Boolean

        ''' <summary>The open company's name.</summary>
        Public ReadOnly Property CompanyName() As String
            Get
                Return BELMEVEL.gCompanyName
            End Get
        End Property
    End Module
End Namespace
