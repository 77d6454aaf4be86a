Namespace UI.Wizard
    ''' <summary>
    ''' The setup assistant's pages in order. Pages name the next or previous page by number
    ''' ("P3", "Page2") or by class name; PageType finds the page class either way.
    ''' </summary>
    Friend Module WizardPages
        Friend Const Pg1 As Integer = 1
        Friend Const Pg2 As Integer = 2
        Friend Const Pg3 As Integer = 3
        Friend Const Pg4 As Integer = 4

        Friend ReadOnly PageNames() As String = {"", "BELMEVEL.UI.Wizard.CompanySelect", "BELMEVEL.UI.Wizard.frmPage2",
            "BELMEVEL.UI.Wizard.frmPage3", "BELMEVEL.UI.Wizard.frmPage4"}

        ''' <summary>The assistant window now showing the pages.</summary>
        Friend frmWizard As Form

        ''' <summary>The page class a page name stands for; Nothing for an unknown name.</summary>
        Friend Function PageType(ByVal pageName As String) As Type
            Dim number As Integer
            Dim digits As String = System.Text.RegularExpressions.Regex.Match(pageName, "^(P|Page)(\d+)$").Groups(2).Value
            If Integer.TryParse(digits, number) AndAlso number > 0 AndAlso number < PageNames.Length Then pageName = PageNames(number)
            Return GetType(WizardPages).Assembly.GetType(pageName)
        End Function
    End Module
End Namespace
