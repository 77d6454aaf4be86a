''' <summary>Makes the views and entities the employee master works on.</summary>
Public Module ComponentFactory

    ''' <summary>
    ''' Any type other than EmployeeView and EmployeeClassDetailsView yields an EmployeeClassView.
    ''' </summary>
    Public Function CreateView(ByVal type As ViewType) As Object
        Select Case type
            Case ViewType.EmployeeView
                Return New EmployeeView
            Case ViewType.EmployeeClassDetailsView
                Return New EmployeeClassDetailsView
            Case Else
                Return New EmployeeClassView
        End Select
    End Function

    ''' <summary>
    ''' The EmployeeView is built only to obtain its IEmployee and is not kept.
    ''' </summary>
    Public Function CreateEmployee() As IEmployee
        Return New EmployeeView().CreateEmployee()
    End Function

End Module
