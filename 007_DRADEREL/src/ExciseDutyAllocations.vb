' Serializable typed collection of IExciseDutyAllocation items built on GenericCollection. Its
' members have empty bodies, so the functions and operators return Visual Basic defaults (Nothing
' for strings, False for Boolean) and Save does nothing.
Imports Common.ApplicationException
Imports Common.Lib.ConnectionManager
Imports Common.Lib.SharedFunctions
Imports BELMEVEL
Imports BELMEVEL.ExtensionMethods

<Serializable()> _
Public Class ExciseDutyAllocations
    Inherits GenericCollection(Of IExciseDutyAllocation)
    Implements IExciseDutyAllocations

#Region "Interface Functions"
    Public Function GetXML() As String Implements IExciseDutyAllocations.GetXML

    End Function
    Public Function IsValid() As Boolean Implements IExciseDutyAllocations.IsValid

    End Function
#End Region

#Region "Private Functions"
    ''' <summary>
    ''' Shadows hides any inherited Save by name rather than overriding it, so a call made through a
    ''' base-typed reference does not reach this method.
    ''' </summary>
    Friend Shadows Sub Save(ByVal ExciseID As Integer)

    End Sub
    Friend Function GetSQLString() As String

    End Function

#End Region

#Region "Shared Methods"
    ''' <summary>
    ''' Visual Basic requires this operator to be declared together with its &lt;&gt; counterpart.
    ''' </summary>
    Public Shared Operator =(ByVal V1 As ExciseDutyAllocations, ByVal V2 As ExciseDutyAllocations) As Boolean

    End Operator
    Public Shared Operator <>(ByVal V1 As ExciseDutyAllocations, ByVal V2 As ExciseDutyAllocations) As Boolean

    End Operator
#End Region

End Class
