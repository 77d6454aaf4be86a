' Shows the setup assistant's last page, a read-only, scrolling text box filled to the page, with
' SummaryString reading and writing its text. GenerateSummary turns a table of collected
' name/value pairs into one line per pair, sorted by name, for that box. The page's navigation
' ends here: it names no next page and goes back to d_Previous_page.
Imports BELMEVEL.UI.Wizard

''' <summary>
''' The setup assistant's last page: a summary of everything the pages collected, shown before
''' Finish creates the company.
''' </summary>
Public Class Completion
    Inherits BaseSAPage
    Implements IWizardPage

    Private ReadOnly txtSummary As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Vertical}

    Public Sub New()
        Controls.Add(txtSummary)
    End Sub

    Public Property SummaryString() As String
        Get
            Return txtSummary.Text
        End Get
        Set(ByVal value As String)
            txtSummary.Text = value
        End Set
    End Property

    ''' <summary>One "name: value" line per entry the pages collected.</summary>
    Public Function GenerateSummary(ByVal pages As Hashtable) As String
        Dim sb As New System.Text.StringBuilder
        If pages IsNot Nothing Then
            ' The keys are copied and sorted because a Hashtable's order is unspecified; keys "B"
            ' and "A" print as "A: …" then "B: …". A Nothing value prints as "name: ".
            Dim keys As New ArrayList(pages.Keys)
            keys.Sort()
            For Each key As Object In keys
                sb.AppendLine(CStr(key) & ": " & CStr(pages(key)))
            Next
        End If
        Return sb.ToString()
    End Function

    Public Function GetPageTitle() As String Implements IWizardPage.GetPageTitle
        Return "Completing the setup"
    End Function

    Public Function NextPage() As String Implements IWizardPage.NextPage
        Return ""
    End Function

    Public Function PreviousPage() As String Implements IWizardPage.PreviousPage
        Return d_Previous_page
    End Function

    Public Sub OnActivate() Implements IWizardPage.OnActivate
    End Sub
End Class
