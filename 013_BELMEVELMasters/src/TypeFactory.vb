''' <summary>
''' Creates a new, empty entity for an entity interface.
''' </summary>
Public NotInheritable Class TypeFactory

    ''' <summary>
    ''' A new instance of this assembly's class that implements T, created on a new view when its
    ''' constructor takes one (for example a LedgerAddressDetail on a LedgerAddressDetailView).
    ''' </summary>
    Public Shared Function CreateType(Of T)() As T
        For Each c As Type In GetType(TypeFactory).Assembly.GetTypes()
            If c.IsClass AndAlso Not c.IsAbstract AndAlso GetType(T).IsAssignableFrom(c) Then
                For Each ctor As Reflection.ConstructorInfo In c.GetConstructors()
                    Dim ps As Reflection.ParameterInfo() = ctor.GetParameters()
                    If ps.Length = 0 Then Return CType(ctor.Invoke(Nothing), T)
                    If ps.Length = 1 AndAlso ps(0).ParameterType.GetConstructor(Type.EmptyTypes) IsNot Nothing Then
                        Return CType(ctor.Invoke(New Object() {Activator.CreateInstance(ps(0).ParameterType)}), T)
                    End If
                Next
            End If
        Next
        Return Nothing
    End Function
End Class
