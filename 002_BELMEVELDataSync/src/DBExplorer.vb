''' <summary>Database explorer: the grid of company files that are open.</summary>
Public Class DBExplorer
    Inherits System.Windows.Forms.UserControl

    Public ReadOnly gdCompanies As New FileGrid

    Public Sub New()
        gdCompanies.Dock = DockStyle.Fill
        Controls.Add(gdCompanies)
    End Sub

End Class
