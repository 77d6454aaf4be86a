Option Strict Off

Imports Reports.Data

Public Class RG23APartIData
  Implements IReportData

  Private ds As DataSet
  Private DisplayOptions As ParamRG23_A_PartI

  Private Sub FillDataSet()

    ' Loads only while ds is Nothing, so repeated calls reuse the first dataset rather than
    ' querying again.
    If ds Is Nothing Then ds = Data.DAL.ExecuteDataSet("")

  End Sub

  Public Function GetData() As Object Implements IReportData.GetData

    Return ds

  End Function

  Public Property Options() As Object Implements IReportData.Options
    Get
      Return DisplayOptions
    End Get
    Set(ByVal value As Object)
    End Set
  End Property
End Class
