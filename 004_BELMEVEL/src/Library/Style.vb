Imports System.Runtime.InteropServices

Namespace Library
Public Class Style

    Private Declare Function ntGetLocaleInfo Lib "kernel32" Alias "GetLocaleInfoA" (ByVal Locale As Integer, _
        ByVal LCType As Integer, ByVal lpLCData As String, ByVal cchData As Integer) As Integer
    Private Declare Function GetLastError Lib "kernel32" () As Integer
    Private Declare Function GetCurrencyFormat Lib "kernel32" Alias "GetCurrencyFormatA" (ByVal Locale As Integer, _
    ByVal dwFlags As Integer, ByVal lpValue As String, ByRef lpFormat As CURRENCYFMT, ByVal lpCurrencyStr As String, _
    ByVal cchCurrency As Integer) As Integer
    ' Some constants and struct needed for the above API calls
    Private Const LOCALE_USER_DEFAULT As Integer = &H400

    ''' <summary>
    ''' Passed ByRef to GetCurrencyFormatA, so field order and types must stay as in the Win32
    ''' CURRENCYFMT.
    ''' </summary>
    Private Structure CURRENCYFMT
        Dim NumDigits As Integer            '  number of fractional    digits 
        Dim LeadingZero As Integer          '  leading zeros for    decimal fields 
        Dim Grouping As Integer             '  group size left    of decimal 
        Dim lpDecimalSep As String          '  ptr to decimal    separator 
        Dim lpThousandSep As String         '  ptr to thousand    separator 
        Dim NegativeOrder As Integer 'negative currency    mode 
        Dim PositiveOrder As Integer '   positive currency    mode 
        Dim lpCurrencySymbol As String      '  ptr to currency    symbol 
    End Structure
    ''' <summary>
    ''' Read from the user's locale on every access; nothing is cached.
    ''' </summary>
    Public Shared ReadOnly Property DateFormat() As String
        Get
            Return GetLocaleDateFormat()
        End Get
    End Property

    ''' <summary>
    ''' DebuggerHidden stops the debugger from stepping into or breaking inside these members.
    ''' </summary>
    <DebuggerHidden()> _
    Public Shared Function Format(ByVal dt As Date) As String
        Return dt.ToString(DateFormat)
    End Function

    <DebuggerHidden()> _
    Public Shared Function FormatDateForSQL(ByVal dt As Date) As String
        ' Defaults to the SQL Server form.
        Return FormatDateForSQL(dt, True)
    End Function
    <DebuggerHidden()> _
    Public Shared Function FormatDateForSQL(ByVal dt As Date, ByVal IsSQLServer As Boolean) As String
        Dim [cDate] As String

        ' DateFormat needs at least 3 characters here and 6 in this branch, or Substring throws.
        If InList(DateFormat.Substring(0, 3).ToLower, "dd.", "mm.") Then
            [cDate] = DateFormat.Substring(3, 3) & DateFormat.Substring(0, 3) & DateFormat.Substring(6)
        Else
            [cDate] = DateFormat
        End If
        Dim cSQLDate As String
        cSQLDate = dt.ToString([cDate])
        ' {d ...} is the ODBC date escape; the other branch uses the "#...#" literal form.
        If IsSQLServer Then
            Return "{d " & Quote(dt.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)) & "}"
        Else
            Return "#" & cSQLDate & "#"
        End If
    End Function

    <DebuggerHidden()> _
    Public Shared Function FormatDateForSQLWithTime(ByVal dt As Date) As String
        Dim [cDate] As String

        If InList(DateFormat.Substring(0, 3).ToLower, "dd.", "mm.") Then
            [cDate] = Format(New Date(dt.Year, dt.Month, dt.Day))
        Else
            [cDate] = DateFormat
        End If
        Return "{ts " & Quote(dt.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)) & "}"
    End Function
    <DebuggerHidden()> _
    Public Shared Function FormatTimeForSQL(ByVal dt As Date) As String
        ' A fixed 24-hour pattern, so 3:05:09 PM gives 15:05:09.
        Return "{t " & Quote(dt.ToString("HH:mm:ss", Globalization.CultureInfo.InvariantCulture)) & "}"
    End Function

    <DebuggerHidden()> _
        Private Shared Function GetLocaleDateFormat() As String
        ' The user's locale long date pattern (LOCALE_SLONGDATE, &H20), read through the framework: the
        ' Windows API (kernel32 GetLocaleInfo) is not there under Mono.
        Return Globalization.CultureInfo.CurrentCulture.DateTimeFormat.LongDatePattern
    End Function

    ''' <summary>
    ''' The amount with iDecimalPlaces decimals and digit grouping (in millions: 1,234,567; else
    ''' Indian: 12,34,567), the symbol before it (a space between with
    ''' bSpaceBetweenAmountAndSymbol), sSuffix after it, and with bAddDrCr the sign written as
    ''' " Dr" (positive) or " Cr" (negative) instead of a minus.
    ''' </summary>
    Private Shared Function FormatCurrency(ByVal Value As Object, ByVal sSymbol As String, ByVal iDecimalPlaces As Integer, ByVal sSuffix As String, ByVal bAddDrCr As Boolean, ByVal bSpaceBetweenAmountAndSymbol As Boolean, ByVal bIsMillion As Boolean) As String
        Dim amount As Decimal = CheckNullDecimal(Value)
        Dim nf As System.Globalization.NumberFormatInfo = CType(System.Globalization.CultureInfo.InvariantCulture.NumberFormat.Clone(), System.Globalization.NumberFormatInfo)
        nf.NumberGroupSizes = If(bIsMillion, New Integer() {3}, New Integer() {3, 2})
        Dim text As String = Math.Abs(amount).ToString("N" & iDecimalPlaces, nf)
        If Not bAddDrCr AndAlso amount < 0 Then text = "-" & text
        If sSymbol <> "" Then text = sSymbol & If(bSpaceBetweenAmountAndSymbol, " ", "") & text
        text &= sSuffix
        If bAddDrCr AndAlso amount <> 0 Then text &= If(amount > 0, " Dr", " Cr")
        Return text
    End Function

    ''' <summary>
    ''' Passes every argument to FormatCurrency; two decimal places by default.
    ''' </summary>
    Public Shared Function Format(ByVal Value As Object, _
        Optional ByVal sSymbol As String = "", Optional ByVal iDecimalPlaces As Integer = 2, _
Optional ByVal sSuffix As String = "", Optional ByVal bAddDrCr As Boolean = False, Optional ByVal bSpaceBetweenAmountAndSymbol As Boolean = False, Optional ByVal bIsMillion As Boolean = False) As String
        Return FormatCurrency(Value, sSymbol, iDecimalPlaces, sSuffix, bAddDrCr, bSpaceBetweenAmountAndSymbol, bIsMillion)
    End Function

    ''' <summary>The font of titles the program draws itself (group headers).</summary>
    Public Shared ReadOnly FontSystemFontTitle As New Font("Tahoma", 8.25!, FontStyle.Bold)

    ''' <summary>The string format of text the program draws itself: one line, cut with an ellipsis.</summary>
    Public Shared ReadOnly gDIstringFormat As New StringFormat(StringFormatFlags.NoWrap) With {.Trimming = StringTrimming.EllipsisCharacter}

End Class
End Namespace
