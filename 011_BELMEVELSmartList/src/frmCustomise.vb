Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Customising a smart list's view: the user picks the columns it shows.
''' </summary>
Friend NotInheritable Class frmCustomise
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Opens the column chooser of the list's grid view.
    ''' </summary>
    Public Shared Sub CustomiseView(ByVal report As ISmartListReport, ByVal view As GridView)
        If view IsNot Nothing Then view.ColumnsCustomization()
    End Sub
End Class
