Namespace Global.BELMEVEL.UI.Controls
    ''' <summary>
    ''' The voucher screens' date box: 013's TallyDate with a description (shown as its tooltip
    ''' when ShowDescription is on), a display format, a value meaning "no date" (NullValue) and the
    ''' designer's day/month/year parts.
    ''' </summary>
    Public Class TallyDate2
        Inherits TallyDate

        Private ReadOnly _tip As New ToolTip
        Private _description As String = String.Empty
        Private _showDescription As Boolean

        Public Property Day() As Integer
        Public Property Month() As Integer
        Public Property Year() As Integer
        Public Property DisplayFormat() As String = DateFormat
        Public Property NullValue() As Date

        Public Property Description() As String
            Get
                Return _description
            End Get
            Set(ByVal value As String)
                _description = value
                ShowTip()
            End Set
        End Property

        Public Property ShowDescription() As Boolean
            Get
                Return _showDescription
            End Get
            Set(ByVal value As Boolean)
                _showDescription = value
                ShowTip()
            End Set
        End Property

        ''' <summary>The date typed (the same as Value).</summary>
        Public Property DateValue() As Date
            Get
                Return Value
            End Get
            Set(ByVal value As Date)
                Me.Value = value
            End Set
        End Property

        Private Sub ShowTip()
            _tip.SetToolTip(Me, If(_showDescription, _description, String.Empty))
        End Sub
    End Class
End Namespace
