''' <summary>
''' Holds regular-expression fragments for year, month, month name and day, plus a display format,
''' for a date parser with minimum, current and expiry dates. Every member has an empty body, so
''' each property and function returns its type's default value and Dispose does nothing.
''' </summary>
<Serializable()> _
Public Class DateParser
    Implements IDisposable
    ''' <summary>
    ''' Matches an optional run of non-word characters, so parts may be joined by spaces, slashes,
    ''' dashes or nothing.
    ''' </summary>
    Private Const _separator As String = "(?:\W+)?"
    Private Const _year As String = "(?<year>\d{4})"
    Private Const _month As String = "(?<month>\d{1,2})"
    ''' <summary>
    ''' Keeps at most three leading non-digits in the group and then needs at least one more. A
    ''' written month therefore needs two or more letters in all, and a three-letter name is split
    ''' two-and-one.
    ''' </summary>
    Private Const _monthname As String = "(?<monthname>\D{1,3})(?:\D+)"
    Private Const _day As String = "(?<day>\d{1,4})"
    ''' <summary>
    ''' Writes the day without a leading zero, then the abbreviated month name, then a four-digit
    ''' year.
    ''' </summary>
    Private Const mFormat As String = "d MMM yyyy"
    Private mMinDate As Date
    Private mCurrentDate As Date
    Private mValue As String
    Private mExpiryDate As Date
    Private dtMonthName As DataTable
    Private dt As DataTable
    Private md As MyDate
    Private sInput As String

    Public ReadOnly Property Value() As String
        Get
        End Get
    End Property

    Public Property CurrentDate() As Date
        Get
        End Get
        Set(ByVal Value As Date)
        End Set
    End Property

    Public Property MinDate() As Date
        Get
        End Get
        Set(ByVal Value As Date)
        End Set
    End Property

    Public Function IsDate() As Boolean

    End Function


    Public ReadOnly Property ExpiryDate() As Date
        Get
        End Get
    End Property

#Region " Restricted from Parsing Only Days from being Passed "
    Private Function IsOnlyDay(ByVal str As String) As Boolean

    End Function
#End Region

    'function for validating date and setting expiry date
    Public Function Validate(ByVal sUserDate As String) As Boolean

    End Function
    'function for validating date
    Private Function IsValid(ByVal ValidationExpression As String) As Boolean

    End Function

    Public Sub Dispose() Implements IDisposable.Dispose

    End Sub
    ''' <summary>
    ''' Holds the numeric day, month and year parts as plain integers.
    ''' </summary>
    Private Structure MyDate
        Public Day As Integer
        Public Month As Integer
        Public Year As Integer
    End Structure
End Class
