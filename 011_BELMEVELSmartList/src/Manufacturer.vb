' Lists manufacturers from the query with window ID Z00240 and lets a row be deleted by its
' tblManufacturer record.
Imports BELMEVEL.Reports
<ReportAddInAttribute("Manufacturers", "", "SmartList", "Masters", "6705BF1F-8D1C-4c0d-8C01-85CB6A7FEEAC", "1", "Valnerex")> _
Public Class Manufacturer
    Inherits BaseSmartListItem
    Public Sub New()
        MyBase.New("Z00240")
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
    ''' Deletes the row's manufacturer (its Symbol is the ID), kept for Restore Deleted Data.
    ''' </summary>
    Public Overrides Sub DeleteSelectedItem(ByVal dr As DataRow)
        ' The row's Symbol is matched against tblManufacturer.ID, and its Name goes into the label
        ' after the list title and a colon.
        frmSmartList.DeleteAndKeep("tblManufacturer", "ID", dr("Symbol"), Name() & ": " & dr("Name").ToString())
    End Sub
    Public Overrides Function UniqueIdentifier() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function
End Class
