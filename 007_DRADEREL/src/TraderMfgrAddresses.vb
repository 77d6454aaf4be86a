' Serializable typed collection of ITraderMfgrAddress items built on GenericCollection,
' implementing ITraderMfrAddresses. Its empty-bodied functions return Nothing, and Save does
' nothing.
Imports Common.ApplicationException
Imports Common.Lib.ConnectionManager
Imports Common.Lib.SharedFunctions
Imports BELMEVEL


<Serializable()> _
Public Class TraderMfgrAddresses
    Inherits GenericCollection(Of ITraderMfgrAddress)
    Implements ITraderMfrAddresses

#Region "Interface Methods"
    Public Function GetXML() As String Implements ITraderMfrAddresses.GetXML

    End Function

#End Region

#Region "Private Functions"
    ''' <summary>
    ''' Shadows hides any inherited Save by name rather than overriding it.
    ''' </summary>
    Friend Shadows Sub Save(ByVal VouchersID As Integer)

    End Sub
    Friend Function GetSQLString() As String

    End Function
#End Region

End Class
