' Keeps user description lines; the extra Add appends a blank UserDescription, GetSQLString writes
' one USERDESCRIPTION statement per line, and Save runs them in one call.
Imports BELMEVEL
Imports System
<Serializable()>
Public Class UserDescriptions
    Inherits GenericCollection(Of IUserDescription)
    Implements IUserDescriptions
    Public Shadows Function GetXML() As String Implements IUserDescriptions.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

    ''' <summary>Appends a new, empty description line.</summary>
    Public Overloads Sub Add()
        ' Uses the base Add, so ListChanged fires as it does for any other addition.
        MyBase.Add(New UserDescription())
    End Sub

    Friend Sub Save(ByVal InventoryID As Int32, ByVal index As Int32)
        'Delete and add new collection
        TPLUSPLUS.DB.ExecuteNonQuery(GetSQLString())
    End Sub

    Friend Function GetSQLString() As SqlBatch
        Dim sqlString As New SqlBatch
        For Each ud As UserDescription In Items
            ' Only the description text is passed to the statement, and the lines are written in
            ' list order.
            sqlString += SqlBatch.Format(DRADERELQueries.USERDESCRIPTION, ud.UserDescription) + Environment.NewLine
        Next
        Return sqlString
    End Function
End Class
