Imports System.Data.SqlClient

''' <summary>
''' The cost centres of a company database: strDB names the database; txtAlias and txtItem name
''' the columns the master list gives the centre's name and the item it breaks up.
''' </summary>
Public Class DALCostCentre
    Public Property txtAlias As String = gsCostCentreColumn1
    Public Property txtItem As String = gsCostCentreColumn2
    Public Property strDB As String

    ''' <summary>The cost centres: Cost_ID, the name as txtAlias and as txtItem.</summary>
    Public Function GetCostCentreMaster() As DataTable
        Return Query("SELECT CostCentreID AS Cost_ID, Name AS [" & txtAlias & "], Name AS [" & txtItem & "] FROM CostCentre ORDER BY Name")
    End Function

    ''' <summary>The cost centres: Cost_ID and Cost_centre (the name).</summary>
    Public Function GetBELMEVELCostCenterMaster() As DataTable
        Return Query("SELECT CostCentreID AS Cost_ID, Name AS Cost_centre FROM CostCentre")
    End Function

    Private Function Query(ByVal sql As String) As DataTable
        Dim table As New DataTable
        Using da As New SqlDataAdapter(sql, SqlClientConnectionString(If(String.IsNullOrEmpty(strDB), GetDatabase(), strDB)))
            da.Fill(table)
        End Using
        Return table
    End Function
End Class
