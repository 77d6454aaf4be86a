''' <summary>
''' A page of the report customization dialog (DlgCustomizeBase shows it as a tab page). The
''' dialog asks the selected page whether its entries are valid before Apply/OK, and whether
''' Escape may cancel the dialog.
''' </summary>
Public Class BaseCustomizeControl
    Inherits DevExpress.XtraTab.XtraTabPage

    ''' <summary>Design-time scaling the page designers set; kept as given.</summary>
    Public Property AutoScaleDimensions() As SizeF

    ''' <summary>True when the page's entries may be applied; pages that check their entries override it.</summary>
    Public Overridable Function IsPageValid() As Boolean
        Return True
    End Function

    ''' <summary>True when Escape on this page cancels the dialog.</summary>
    Public Overridable Function IsNeedProcessCancel() As Boolean
        Return True
    End Function

End Class
