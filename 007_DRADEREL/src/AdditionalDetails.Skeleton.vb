' Declares a serializable collection of IAdditionalDetail items built on GenericCollection, with
' the members IAdditionalDetails requires: an overall total, a total narrowed by an abbreviation
' and a deemed-positive flag, a validity check, XML output, equality operators, and a save keyed
' by a batch ID together with the SQL it runs.
Imports BELMEVEL
Imports System
Imports TPLUSPLUS
<Serializable()>
Public Class AdditionalDetails
    Inherits GenericCollection(Of IAdditionalDetail)
    Implements IAdditionalDetails

    Public Overloads ReadOnly Property TotalAmount() As Decimal Implements IAdditionalDetails.TotalAmount
        Get

        End Get
    End Property

    ''' <summary>
    ''' Because this is the Default property, details(abbr, flag) reads it without naming
    ''' TotalAmount.
    ''' </summary>
    Default Public Overloads ReadOnly Property TotalAmount(ByVal abbr As String, ByVal IsDeemedPositive As Boolean) As Decimal Implements IAdditionalDetails.TotalAmount
        Get

        End Get
    End Property

    Friend Sub Save(ByVal BatchID As Int32)

    End Sub

    Friend Function GetSQLString() As String

    End Function

    Public Function IsValid() As Boolean Implements IAdditionalDetails.IsValid

    End Function

    Public Shadows Function GetXML() As String Implements IAdditionalDetails.GetXML

    End Function

    Public Shared Operator =(ByVal V1 As AdditionalDetails, ByVal V2 As AdditionalDetails) As Boolean

    End Operator

    Public Shared Operator <>(ByVal V1 As AdditionalDetails, ByVal V2 As AdditionalDetails) As Boolean

    End Operator
End Class
