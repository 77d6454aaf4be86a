Imports System.Data.SqlClient

''' <summary>
''' A designation of the designation master, stored in the Designation table (DesignationID,
''' Designation) of the company database open now. Guess: the table and its columns (named as
''' the employee screen's designation list names them); the designation it is placed under is
''' kept only while the screen is open.
''' </summary>
Public Class Designation
    Implements IDesignation

    Private mPk As Integer

    ''' <summary>A new designation for TPId.IDnone, else the stored one with that key.</summary>
    Public Sub New(ByVal pk As Integer)
        mPk = pk
        If pk = TPId.IDnone Then Return
        Using cn As SqlConnection = Open(), cmd As New SqlCommand("SELECT Designation FROM Designation WHERE DesignationID = @id", cn)
            cmd.Parameters.AddWithValue("@id", pk)
            Name = CStr(cmd.ExecuteScalar())
        End Using
    End Sub

    Public Property Name As String Implements IDesignation.Name
    Public Property AcNameUnder As IDesignation Implements IDesignation.AcNameUnder

    Public ReadOnly Property Pk As Integer Implements IDesignation.Pk
        Get
            Return mPk
        End Get
    End Property

    Public Function Save() As Boolean Implements IDesignation.Save
        Using cn As SqlConnection = Open(), cmd As New SqlCommand("", cn)
            cmd.Parameters.AddWithValue("@name", Name)
            If mPk = TPId.IDnone Then
                cmd.CommandText = "INSERT INTO Designation (Designation) VALUES (@name); SELECT SCOPE_IDENTITY()"
                mPk = CInt(cmd.ExecuteScalar())
            Else
                cmd.CommandText = "UPDATE Designation SET Designation = @name WHERE DesignationID = @id"
                cmd.Parameters.AddWithValue("@id", mPk)
                cmd.ExecuteNonQuery()
            End If
        End Using
        Return True
    End Function

    Public Function Delete() As Boolean Implements IDesignation.Delete
        Using cn As SqlConnection = Open(), cmd As New SqlCommand("DELETE FROM Designation WHERE DesignationID = @id", cn)
            cmd.Parameters.AddWithValue("@id", mPk)
            Return cmd.ExecuteNonQuery() > 0
        End Using
    End Function

    ''' <summary>The stored designations (DesignationID, Designation), by name.</summary>
    Public Shared Function List() As DataTable
        Dim table As New DataTable
        Using cn As SqlConnection = Open(), da As New SqlDataAdapter("SELECT DesignationID, Designation FROM Designation ORDER BY Designation", cn)
            da.Fill(table)
        End Using
        Return table
    End Function

    Private Shared Function Open() As SqlConnection
        Dim cn As New SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase()))
        cn.Open()
        Return cn
    End Function

End Class
