' Defines the Vouchers smart list. Its title and ID are read back from its own ReportAddIn
' attribute through ReportFactory, so editing the attribute changes both. It declares no sort
' columns and no section, and offers a single row-count summary. A selected row is deleted by
' loading the voucher named in the row's VID column.
Imports BELMEVEL.Reports

<ReportAddIn( _
  "Vouchers", "", "SmartList", "Vouchers", _
  "aabeeb00-9f8d-49f5-a30e-4f1ed8a228e2", "1", "Valnerex" _
  )> _
Public Class AllVouchers
  Inherits BaseSmartListItem

  Public Sub New()
    MyBase.New("Z00010")
  End Sub

  Public Overrides Function Name() As String
      Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.Title
  End Function

  Protected Function getSortedColumns() As List(Of Reports.SortInfo)
      Dim columns As New List(Of Reports.SortInfo)
      Return columns
  End Function

  ''' <summary>
  ''' Each read builds a new empty list, so no sort order is imposed, and a caller that changes the
  ''' list does not affect later reads.
  ''' </summary>
  Public Overrides ReadOnly Property SortedColumns() As System.Collections.Generic.List(Of Reports.SortInfo)
      Get
          Return Me.getSortedColumns()
      End Get
  End Property

  Public Overrides Function Section() As String
      Return Nothing
  End Function

  ''' <summary>
  ''' Deletes the voucher of the row's line (VID), kept for Restore Deleted Data; a voucher
  ''' already deleted through another of its lines is passed over.
  ''' </summary>
  Public Overrides Sub DeleteSelectedItem(ByVal dr As DataRow)
      ' CInt throws if VID is DBNull or not numeric, so every row must carry a voucher id.
      Dim v = DRADEREL.Voucher.GetVoucher(CInt(dr("VID")))
      If v IsNot Nothing Then v.Delete()
  End Sub

  Public Overrides Function UniqueIdentifier() As String
      Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
  End Function

  Public Overrides ReadOnly Property SummaryItems() As System.Collections.Generic.List(Of Reports.SummaryItem)
      Get
          Dim items As New List(Of Reports.SummaryItem)
          items.Add(New Reports.SummaryItem(Reports.BaseTwoDimensionalReport.CountPlaceholder, "Count"))
          Return items
      End Get
  End Property

End Class
