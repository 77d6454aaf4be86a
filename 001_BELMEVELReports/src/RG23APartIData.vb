Option Strict Off

Imports Reports.Data

Public Class RG23APartIData
  Implements IReportData

  Private ds As DataSet

  ''' <summary>The report data layer as this builder calls it (Data.DAL.ExecuteDataSet).</summary>
  Private NotInheritable Class Data
    Public NotInheritable Class DAL
      ''' <summary>The rows sql returns on the open company's database; no query gives an empty set.</summary>
      Public Shared Function ExecuteDataSet(ByVal sql As String) As DataSet
        Dim result As New DataSet
        If sql = "" Then Return result
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
          Using da As New SqlClient.SqlDataAdapter(sql, cn)
            da.Fill(result)
          End Using
        End Using
        Return result
      End Function
    End Class
  End Class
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
