''' <summary>
''' The open company's database for the screens that query it directly: an ADO connection
''' (belmevelDBconn, opened on first use) and a query returning its rows as a DataTable.
''' </summary>
Public Class BELMEVELConnection

    Private Shared _connection As ADODB.Connection

    ''' <summary>The ADO connection to the open company's database, opened when first asked for.</summary>
    Public Shared ReadOnly Property belmevelDBconn() As ADODB.Connection
        Get
            If _connection Is Nothing OrElse _connection.State = ADODB.ObjectStateEnum.adStateClosed Then
                _connection = New ADODB.Connection
                _connection.Open(gCon.GetDestinationProvider & GetDatabase())
            End If
            Return _connection
        End Get
    End Property

    ''' <summary>Whether serial numbers are kept per stock item (the serial number reports then list an item's numbers).</summary>
    Public Shared Property BperStockItem As Boolean = True
    ''' <summary>The ID of the user logged in to the open company.</summary>
    Public Shared ReadOnly Property BELMEVELUserID() As Integer
        Get
            Return gUser.UserID
        End Get
    End Property
    ''' <summary>The ID of the user logged in.</summary>
    Public Shared Function GetUserId() As Integer
        Return gUser.UserID
    End Function

    ''' <summary>The rows of a query on the open company's database.</summary>
    Public Shared Function SQLExecuteDataTable(ByVal sql As String) As DataTable
        Return New DBMisc().GetDataTableSQL(sql)
    End Function

End Class
