' Wraps a grid StyleFormatCondition so that any list showing these objects displays each one by
' its condition's text.
Imports DevExpress.XtraGrid
Public Class StyleConditions
    Public Shared ConditionsName As String
    Private fcondition As StyleFormatCondition

    Sub New(ByVal fcondition As StyleFormatCondition)
        MyBase.New()
        Me.fcondition = fcondition
    End Sub

    ''' <summary>
    ''' Text comes from the wrapped condition's Condition value, so two wrappers with the same
    ''' condition show the same text.
    ''' </summary>
    Overrides Function ToString() As String
        Return Me.fcondition.Condition.ToString
    End Function

    ReadOnly Property Index() As Integer
        Get

        End Get
    End Property
    ReadOnly Property Condition() As StyleFormatCondition
        Get
            If Me.fcondition IsNot Nothing Then
                Return Me.fcondition
            End If
        End Get
    End Property

End Class
