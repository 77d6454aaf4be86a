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

        Public Shadows Property NullValue() As Date
        ''' <summary>Whether the date drops down a calendar; stored.</summary>
        Public Property IsCalendar() As Boolean
        ''' <summary>Input mask and selected entry as the designer and saved options set them (stored).</summary>
        Public Property Mask() As String
        Public Property SelectedIndex() As Integer

        ''' <summary>The date as text (e.g. "1-Apr-2025"); Value reads it.</summary>
        Public Property DateValue() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property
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
