Imports System.Data.SqlClient

Namespace Global.CommonDB
    ''' <summary>
    ''' The company database's common stores (the masters' addresses) over one connection.
    ''' </summary>
    Public Class CommonDB
        Implements CommonDB.ICommon

        ''' <summary>The common stores' operations.</summary>
        Public Interface ICommon
            Sub RemoveAddress(ByVal feature As BELMEVEL.Masters.ClsCommon.eAddressFeatureType, ByVal masterID As Integer)
        End Interface

        Private ReadOnly mConnection As String

        Private Sub New(ByVal connection As String)
            mConnection = connection
        End Sub

        ''' <summary>The stores of the database the connection string names.</summary>
        Public Shared Function GetInstance(ByVal connection As String) As ICommon
            Return New CommonDB(connection)
        End Function

        ''' <summary>Removes every address the feature's master masterID keeps.</summary>
        Public Sub RemoveAddress(ByVal feature As BELMEVEL.Masters.ClsCommon.eAddressFeatureType, ByVal masterID As Integer) Implements ICommon.RemoveAddress
            Using cn As New SqlConnection(mConnection)
                cn.Open()
                Using cmd As New SqlCommand("DELETE FROM LedgerAddressDetail WHERE LedgerID = @p0", cn)
                    cmd.Parameters.AddWithValue("@p0", masterID)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class
End Namespace
