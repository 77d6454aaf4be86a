''' <summary>
''' Creates the business class behind a payroll contract: CreateClass(GetType(ILeave)) gives a new
''' Leave. The class is the first one of this assembly that implements the contract and can be made
''' without arguments.
''' </summary>
Public Module TCModel
    Public Function CreateClass(ByVal contract As Type) As Object
        For Each t As Type In GetType(TCModel).Assembly.GetTypes()
            If t.IsClass AndAlso Not t.IsAbstract AndAlso contract.IsAssignableFrom(t) AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing Then
                Return Activator.CreateInstance(t)
            End If
        Next
        Return Nothing
    End Function
End Module
