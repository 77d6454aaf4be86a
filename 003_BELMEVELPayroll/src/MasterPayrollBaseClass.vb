' Extends MasterBaseClass with a left filter and the employee image folder path.
#Region " Using Directives"
#End Region

Partial Class MasterPayrollBaseClass
    Inherits MasterBaseClass

    Protected GetLeftFilter As ALeftFilter
    Public ReadOnly Property ImageFolder() As String
        Get
            Dim v = My.Settings.ImageHome
            ' Adds a backslash only when missing; the length check avoids calling Substring with
            ' -1.
            If (v.Length > 0 AndAlso v.Substring(v.Length - 1) <> "\") Then
                v = v + "\"
            End If
            v = v + "Emp" + "\"
            Return v
        End Get
    End Property
End Class
