' Same pattern as TCSDetails but for AdditionalInfoTDS and with public fields: LoadData copies the
' first row into the fields, DeleteData empties the table, and SaveData passes the fields to
' usp_ModifyAdditionalInfoTDS.
Imports System.Data.SqlClient
Public Class TDSDetails
    Public TaxAssessmentNumber As String
    Public IncomeTaxCircle As String
    Public CollectorTypeID As Integer
    Public CollectorType As String
    Public NameofPerson As String
    Public Designation As String

    Public Sub LoadData()
        Const Sql = "SELECT * FROM AdditionalInfoTDS"
        Dim da As New DataAccess
        Dim dr As SqlDataReader
        Try
            da.ClearParams()
            dr = da.GetDataReader(Sql)

            ' Only the first row is read; no row leaves the fields unchanged, and SqlException
            ' number 208 is likewise treated as nothing to load.
            If (dr.Read()) Then
                Me.TaxAssessmentNumber = BELMEVEL.CheckNullString(dr("TAN"))
                Me.IncomeTaxCircle = dr("IncomeTaxCircle").ToString()
                Me.CollectorType = dr("CollectorType").ToString()
                Me.NameofPerson = dr("NameofPerson").ToString()
                Me.Designation = dr("Designation").ToString()
            End If

            dr.Close()
        Catch ex As SqlException
            If ex.Number = 208 Then
                'there are no records
            Else
                Throw ex
            End If
        Catch ex2 As Exception
            Throw ex2
        Finally
            da = Nothing
        End Try
    End Sub

    Public Sub DeleteData()
        ' No WHERE clause, so every row in the table is removed.
        Const sql As String = "delete from AdditionalInfoTDS"
        Dim da As New DataAccess

        Try
            da.ClearParams()
            da.RunSQL(sql)
        Catch ex As Exception
            Throw (ex)
        Finally
            da = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Sends the five string fields as they stand; nothing is read back after the procedure runs.
    ''' </summary>
    Public Sub SaveData()

        Dim da As New DataAccess
        Try
            da.ClearParams()
            da.AddParam("@tan", Me.TaxAssessmentNumber)
            da.AddParam("@IncomeTaxCircle", Me.IncomeTaxCircle)
            da.AddParam("@CollectorType", Me.CollectorType)
            da.AddParam("@NameofPerson", Me.NameofPerson)
            da.AddParam("@Designation", Me.Designation)
            da.RunProc("usp_ModifyAdditionalInfoTDS")
        Catch ex As Exception
            Throw ex
        Finally
            da = Nothing
        End Try
    End Sub

End Class
