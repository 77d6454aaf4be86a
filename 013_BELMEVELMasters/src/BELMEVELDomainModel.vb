''' <summary>
''' Domain-object factory the machine screens call: a new instance of the class of this
''' assembly that implements T (Nothing when none does).
''' </summary>
Public NotInheritable Class BELMEVELDomainModel
    Public Shared Function GetDomainObject(Of T)() As T
        For Each tp As Type In GetType(BELMEVELDomainModel).Assembly.GetTypes()
            If tp.IsClass AndAlso Not tp.IsAbstract AndAlso GetType(T).IsAssignableFrom(tp) Then Return CType(Activator.CreateInstance(tp), T)
        Next
        Return Nothing
    End Function

    ''' <summary>The same, made with the constructor that takes args.</summary>
    Public Shared Function GetDomainObject(Of T)(ByVal ParamArray args() As Object) As T
        For Each tp As Type In GetType(BELMEVELDomainModel).Assembly.GetTypes()
            If tp.IsClass AndAlso Not tp.IsAbstract AndAlso GetType(T).IsAssignableFrom(tp) Then Return CType(Activator.CreateInstance(tp, args), T)
        Next
        Return Nothing
    End Function
End Class
