' Holds serial numbers and turns them into SERIALNUMBER statements, one per serial, all stamped
' with a single voucher ID supplied by the caller. The shadowing Add and AddRange leave out an
' item that Contains already finds, so merging lists does not duplicate entries; this check
' applies only to calls made through a SerialNumbers reference.
Imports BELMEVEL
Imports System
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports TPLUSPLUS
<Serializable()>
Public Class SerialNumbers
    Inherits GenericCollection(Of ISerialNumber)
    Implements ISerialNumbers
    Public Shadows Function GetXML() As String Implements ISerialNumbers.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

    Public Function IsValid() As Boolean Implements ISerialNumbers.IsValid
        If Me.Count > 0 Then
            Return True
        End If
        Return False
    End Function

    Friend Sub Save(ByVal BatchID As Int32)
        DB.ExecuteNonQuery(GetSQLString())
    End Sub

    ''' <summary>
    ''' Duplicates are judged by Contains; adding the same item twice leaves one copy.
    ''' </summary>
    Public Shadows Sub Add(ByVal item As SerialNumber)
        If Not Me.Contains(item) Then
            MyBase.Add(item)
        End If
    End Sub
    ''' <summary>
    ''' Each element goes through the checking Add and must be a SerialNumber; entries already
    ''' present are skipped.
    ''' </summary>
    Public Shadows Sub AddRange(ByVal SLL As ISerialNumbers)
        For Each SL As ISerialNumber In SLL
            Me.Add(SL)
        Next
    End Sub

    ''' <summary>
    ''' VouchersID defaults to 0, and Save calls without it, so rows saved that way carry 0.
    ''' </summary>
    Friend Function GetSQLString(Optional ByVal VouchersID As Int32 = 0) As SqlBatch
        Dim sqlString As New SqlBatch
        For Each sl As SerialNumber In Items
            sqlString += SqlBatch.Format(DRADERELQueries.SERIALNUMBER, sl.ID, sl.Name, sl.Index, VouchersID) + Environment.NewLine
        Next
        Return sqlString
    End Function

    ''' <summary>
    ''' Both Nothing is equal, one Nothing is not; otherwise counts must match and each index pair
    ''' is compared as Object.
    ''' </summary>
    Public Shared Operator =(ByVal V1 As SerialNumbers, ByVal V2 As SerialNumbers) As Boolean

        'If both are nothing then return true
        If V1 Is Nothing AndAlso V2 Is Nothing Then
            Return True
        End If
        'If either of them is nothing then return false
        If V1 Is Nothing OrElse V2 Is Nothing Then
            Return False
        End If
        If Not V1.Count = V2.Count Then
            Return False
        End If
        For i As Integer = 0 To V1.Count - 1
            If Not (CObj(V1(i)) = CObj(V2(i))) Then
                Return False
            End If
        Next
        Return True
    End Operator

    Public Shared Operator <>(ByVal V1 As SerialNumbers, ByVal V2 As SerialNumbers) As Boolean
        Return Not V1 = V2
    End Operator
End Class
