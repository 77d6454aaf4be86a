Imports System.Data.SqlClient

Namespace SchedulingDataSetTableAdapters
    ''' <summary>
    ''' Reads the company's Scheduling table (the calendar's appointments) into a
    ''' SchedulingDataSet.SchedulingDataTable.
    ''' </summary>
    Public Class SchedulingTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>True: Fill empties the table before reading.</summary>
        Public ClearBeforeFill As Boolean = True
        ''' <summary>The company database connection; Fill reads nothing without one.</summary>
        Public Connection As SqlConnection

        Public Function Fill(ByVal table As SchedulingDataSet.SchedulingDataTable) As Integer
            If ClearBeforeFill Then table.Clear()
            If Connection Is Nothing Then Return 0
            Using da As New SqlDataAdapter("SELECT * FROM Scheduling", Connection)
                Return da.Fill(table)
            End Using
        End Function

        ''' <summary>Writes the table's added, changed and deleted rows to the Scheduling table.</summary>
        Public Function Update(ByVal table As SchedulingDataSet.SchedulingDataTable) As Integer
            If Connection Is Nothing Then Return 0
            Using da As New SqlDataAdapter("SELECT * FROM Scheduling", Connection), builder As New SqlCommandBuilder(da)
                Return da.Update(table)
            End Using
        End Function
    End Class
End Namespace
