''' <summary>
''' Builds entities by the interface the caller names: by interface and class (CreateObject) or by
''' the interface's name alone (CreateEntity, the class of this library implementing it).
''' </summary>
Public Class ModelEntityFactory

    ''' <summary>A new TClass, handed out as TInterface.</summary>
    Public Shared Function CreateObject(Of TInterface, TClass As {TInterface, New})() As TInterface
        Return New TClass()
    End Function

    ''' <summary>
    ''' A new record of the class of this library that implements the interface named
    ''' interfaceName (e.g. "ILedgerInterestDetail"); Nothing when there is none.
    ''' </summary>
    Public Shared Function CreateEntity(ByVal interfaceName As String) As Object
        For Each t As Type In GetType(ModelEntityFactory).Assembly.GetTypes()
            If t.IsClass AndAlso Not t.IsAbstract AndAlso t.GetInterface(interfaceName) IsNot Nothing AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing Then
                Return Activator.CreateInstance(t)
            End If
        Next
        Return Nothing
    End Function
End Class
