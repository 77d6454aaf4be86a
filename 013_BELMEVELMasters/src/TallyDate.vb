Namespace Global.BELMEVEL.UI.Controls
    ''' <summary>
    ''' Date entry box: the date is typed as dd/MM/yyyy text; Value gives and takes the date.
    ''' IsValid tells whether the text is a date (ErrorMessage says why not).
    ''' </summary>
    Public Class TallyDate
        Inherits TextBox

        Protected Const DateFormat As String = "dd/MM/yyyy"

        Public Sub New()
            MaxLength = 10
        End Sub

        ''' <summary>The years of the financial-year range the screen allows (shown in the calendar / accepted).</summary>
        Public Property MaxCalendarYear() As Integer
        Public Property MinCalendarYear() As Integer
        Public Property MaxValueYear() As Integer
        Public Property MinValueYear() As Integer

        ''' <summary>Set when the date was changed; the screen clears it once saved.</summary>
        ''' <summary>The part of the books the date is entered for (stored), and the date the box treats as today.</summary>
        Public Property AccSection() As AccountingSection
        Public Property CurrentDate() As Date
        Public Property IsDirty() As Boolean

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            IsDirty = True
            MyBase.OnTextChanged(e)
        End Sub

        ''' <summary>The date typed; the text when set.</summary>
        Public Overridable Property Value() As Date
            Get
                Dim d As Date
                If Date.TryParseExact(Text, DateFormat, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
                If Date.TryParse(Text, d) Then Return d
                Return Nothing
            End Get
            Set(ByVal value As Date)
                Text = value.ToString(DateFormat, Globalization.CultureInfo.InvariantCulture)
            End Set
        End Property

        ''' <summary>The date typed, or applicableFrom when the typed date is earlier (or none).</summary>
        Public ReadOnly Property Value(ByVal applicableFrom As Date) As Date
            Get
                Return If(Value < applicableFrom, applicableFrom, Value)
            End Get
        End Property

        ''' <summary>True when the text is a date.</summary>
        Public Overridable ReadOnly Property IsValid() As Boolean
            Get
                Dim d As Date
                Return Date.TryParseExact(Text, DateFormat, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) OrElse Date.TryParse(Text, d)
            End Get
        End Property

        Public ReadOnly Property ErrorMessage() As String
            Get
                If IsValid Then Return ""
                Return "Invalid date"
            End Get
        End Property

        Public Property EnforceValidation() As Boolean
        ''' <summary>Designer settings of the box (stored): special characters allowed, the type of
        ''' its value, the display format, whether a missing date shows, and whether it may be null.</summary>
        Public Property AllowSPCharInput() As Boolean
        Public Property DataType() As Type
        Public Property DisplayFormat() As String
        Public Property DisplayNullDate() As Boolean
        Public Property NullValue() As Object
        Public Property OutOfRangeErrorMessage() As String
        Public Property Border3DStyle() As Border3DStyle

        ''' <summary>The date of the voucher the box shows: its Value.</summary>
        Public Property VoucherDate() As Date
            Get
                Return Value
            End Get
            Set(ByVal value As Date)
                Me.Value = value
            End Set
        End Property

        ' Looks-only settings the voucher screens' designers set; stored.
        Public Property CentsSeparator() As Char
        Public Property DateSeparator() As String
        Public Property DayName() As String
        Public Property DayNumber() As Integer
        Public Property IsVoucherTypeBaseDateFormat() As Boolean
        Public Property MonthName() As String
        Public Property MonthNo() As Integer
        Public Property SetDateFormat() As enumDateFormatType
        Public Property ShowToolTips() As Boolean
        Public Property YearOfDate() As Integer

        ''' <summary>False makes the box read-only.</summary>
        Public Property AllowEditing() As Boolean
            Get
                Return Not [ReadOnly]
            End Get
            Set(ByVal value As Boolean)
                [ReadOnly] = Not value
            End Set
        End Property
    End Class
End Namespace
