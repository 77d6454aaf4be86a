' Lists cost categories from the query with window ID Z00070 and lets a row be deleted by its
' CostCategory record. The title and ID come from the ReportAddIn attribute.
Imports BELMEVEL.Reports
<ReportAddInAttribute("Cost Category", "", "SmartList", "Masters", "4fa72593-90f0-4d3e-bd29-7ab294e75ad4", "1", "Valnerex")> _
Public Class CostCategory
    Inherits BaseSmartListItem
    Public Sub New()
        MyBase.New("Z00070")
    End Sub
    Public Overrides Function Name() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.Title
    End Function
    Protected Function getSortedColumns() As System.Collections.Generic.List(Of Reports.SortInfo)
        Return Nothing
    End Function

    Overrides ReadOnly Property SortedColumns() As System.Collections.Generic.List(Of BELMEVEL.Reports.SortInfo)
        Get
            Return getSortedColumns()
        End Get
    End Property
    ''' <summary>
    ''' Deletes the row's cost category (its Symbol is the ID), kept for Restore Deleted Data.
    ''' </summary>
    Public Overrides Sub DeleteSelectedItem(ByVal dr As DataRow)
        ' The row's Symbol is the key value for CostCategory.CostCategoryID, and its Name goes
        ' into the label after the list title and a colon.
        frmSmartList.DeleteAndKeep("CostCategory", "CostCategoryID", dr("Symbol"), Name() & ": " & dr("Name").ToString())
    End Sub
    Public Overrides Function UniqueIdentifier() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function
End Class
