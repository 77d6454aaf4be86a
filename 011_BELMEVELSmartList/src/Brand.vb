' Lists brands from the list query with window ID Z00230 and lets a row be deleted by its brand
' record. The title and ID come from this type's ReportAddIn attribute through ReportFactory.
Imports BELMEVEL.Reports
<ReportAddInAttribute("Brands", "", "SmartList", "Masters", "8DE21439-6C79-46ff-9F8A-42A89E5A03F4", "1", "Valnerex")> _
Public Class Brand
    Inherits BaseSmartListItem
    Public Sub New()
        MyBase.New("Z00230")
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
    ''' Deletes the row's brand (its Symbol is the ID), kept for Restore Deleted Data.
    ''' </summary>
    Public Overrides Sub DeleteSelectedItem(ByVal dr As DataRow)
        ' The row's Symbol is matched against tblBrand.ID, and the label is the list title plus
        ' the row's Name. For example, a row named "Red" is labelled with the title, a colon and
        ' "Red".
        frmSmartList.DeleteAndKeep("tblBrand", "ID", dr("Symbol"), Name() & ": " & dr("Name").ToString())
    End Sub
    Public Overrides Function UniqueIdentifier() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function
End Class
