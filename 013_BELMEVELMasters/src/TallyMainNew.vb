''' <summary>
''' The program's state the master screens read: whether changes are written to the database.
''' </summary>
Public NotInheritable Class TallyMainNew
    ''' <summary>False while the company is opened read-only; saves then leave the database alone.</summary>
    Public Shared IsDBWrite As Boolean = True
End Class
