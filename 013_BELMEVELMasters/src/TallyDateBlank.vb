Namespace Global.BELMEVEL.UI.Controls
    ''' <summary>
    ''' A TallyDate that may stay blank: a blank box gives NullValue, and NullValue (or Nothing)
    ''' shows as a blank box.
    ''' </summary>
    Public Class TallyDateBlank
        Inherits TallyDate

        ''' <summary>How a read-only date shows.</summary>
        Public Enum ReadOnlyMaskTypes
            None
            DateOnly
        End Enum

        Public Property NullValue() As Date
        ''' <summary>Whether the date drops down a calendar; stored.</summary>
        Public Property IsCalendar() As Boolean
        ''' <summary>The text a blank date stands for (e.g. "01-JAN-40").</summary>
        Public Property ValueDefault() As String

        Public Overrides Property Value() As Date
            Get
                If Text.Trim = "" Then Return NullValue
                Return MyBase.Value
            End Get
            Set(ByVal value As Date)
                If value = NullValue OrElse value = Nothing Then
                    Text = ""
                Else
                    MyBase.Value = value
                End If
            End Set
        End Property

        Public Overrides ReadOnly Property IsValid() As Boolean
            Get
                Return Text.Trim = "" OrElse MyBase.IsValid
            End Get
        End Property
    End Class
End Namespace
