' Reads Windows regional settings and formats numbers, currency and dates through the ANSI
' kernel32 entry points GetLocaleInfoA, GetNumberFormatA and GetCurrencyFormatA, so strings cross
' as system code-page text. LocaleInfo supplies the LCType codes for GetLocaleInfo. NUMBERFMT and
' CURRENCYFMT carry explicit formatting rules to the two format calls, and the error constants
' name Win32 codes read back through GetLastError. m_DT_CURRENTFORMAT is private state shared by
' the module's members.
Option Strict On

Namespace ReportsCore
    Public Module RegionalSettings

        ''' <summary>
        ''' Win32 LCType values, listed out of numeric order, so refer to them by name.
        ''' LOCALE_SYSTEM_DEFAULT and LOCALE_USER_DEFAULT are locale identifiers for the Locale
        ''' argument, not LCTypes.
        ''' </summary>
        Public Enum LocaleInfo
            LOCALE_IDIGITS = &H11
            LOCALE_ILZERO = &H12
            LOCALE_STIMEFORMAT = &H1003
            LOCALE_STIME = &H1E
            LOCALE_STHOUSAND = &HF
            LOCALE_SSHORTDATE = &H1F
            LOCALE_SPOSITIVESIGN = &H50
            LOCALE_SNEGATIVESIGN = &H51
            LOCALE_SNATIVELANGNAME = &H4
            LOCALE_SMONGROUPING = &H18
            LOCALE_SMONTHOUSANDSEP = &H17
            LOCALE_SMONTHNAME9 = &H40
            LOCALE_SMONTHNAME8 = &H3F
            LOCALE_SMONTHNAME7 = &H3E
            LOCALE_SMONTHNAME6 = &H3D
            LOCALE_SMONTHNAME5 = &H3C
            LOCALE_SMONTHNAME4 = &H3B
            LOCALE_SMONTHNAME3 = &H3A
            LOCALE_SMONTHNAME2 = &H39
            LOCALE_SMONTHNAME12 = &H43
            LOCALE_SMONTHNAME11 = &H42
            LOCALE_SMONTHNAME10 = &H41
            LOCALE_SMONTHNAME1 = &H38
            LOCALE_SMONDECIMALSEP = &H16
            LOCALE_SLONGDATE = &H20
            LOCALE_SLANGUAGE = &H2
            LOCALE_SGROUPING = &H10
            LOCALE_SDECIMAL = &HE
            LOCALE_SDAYNAME7 = &H30
            LOCALE_SDAYNAME6 = &H2F
            LOCALE_SDAYNAME5 = &H2E
            LOCALE_SDAYNAME4 = &H2D
            LOCALE_SDAYNAME3 = &H2C
            LOCALE_SDAYNAME2 = &H2B
            LOCALE_SDAYNAME1 = &H2A
            LOCALE_SDATE = &H1D
            LOCALE_SCURRENCY = &H14
            LOCALE_SCOUNTRY = &H6
            LOCALE_SENGCOUNTRY = &H1002
            LOCALE_SENGLANGUAGE = &H1001
            LOCALE_SABBREVMONTHNAME9 = &H4C
            LOCALE_SABBREVMONTHNAME8 = &H4B
            LOCALE_SABBREVMONTHNAME7 = &H4A
            LOCALE_SABBREVMONTHNAME6 = &H49
            LOCALE_SABBREVMONTHNAME5 = &H48
            LOCALE_SABBREVMONTHNAME4 = &H47
            LOCALE_SABBREVMONTHNAME3 = &H46
            LOCALE_SABBREVMONTHNAME2 = &H45
            ''' <summary>
            ''' The thirteenth abbreviated month name, which only has meaning for calendars that
            ''' have thirteen months.
            ''' </summary>
            LOCALE_SABBREVMONTHNAME13 = &H100F
            LOCALE_SABBREVMONTHNAME12 = &H4F
            LOCALE_SABBREVMONTHNAME11 = &H4E
            LOCALE_SABBREVMONTHNAME10 = &H4D
            LOCALE_SABBREVMONTHNAME1 = &H44
            LOCALE_SABBREVLANGNAME = &H3
            LOCALE_SABBREVDAYNAME7 = &H37
            LOCALE_SABBREVDAYNAME6 = &H36
            LOCALE_SABBREVDAYNAME5 = &H35
            LOCALE_SABBREVDAYNAME4 = &H34
            LOCALE_SABBREVDAYNAME3 = &H33
            LOCALE_SABBREVDAYNAME2 = &H32
            LOCALE_SABBREVDAYNAME1 = &H31
            LOCALE_SABBREVCTRYNAME = &H7
            LOCALE_ITLZERO = &H25
            LOCALE_ITIME = &H23
            LOCALE_IPOSSYMPRECEDES = &H54
            LOCALE_IPOSSIGNPOSN = &H52
            LOCALE_IPOSSEPBYSPACE = &H55
            LOCALE_INEGSYMPRECEDES = &H56
            LOCALE_INEGSIGNPOSN = &H53
            LOCALE_INEGSEPBYSPACE = &H57
            LOCALE_INEGCURR = &H1C
            LOCALE_IMONLZERO = &H27
            LOCALE_IMEASURE = &HD
            LOCALE_ILDATE = &H22
            LOCALE_ILANGUAGE = &H1
            LOCALE_IINTLCURRDIGITS = &H1A
            LOCALE_IDEFAULTLANGUAGE = &H9
            LOCALE_IDEFAULTCOUNTRY = &HA
            LOCALE_IDEFAULTCODEPAGE = &HB
            LOCALE_IDAYLZERO = &H26
            LOCALE_IDATE = &H21
            LOCALE_ICURRENCY = &H1B
            LOCALE_ICURRDIGITS = &H19
            LOCALE_ICOUNTRY = &H5
            LOCALE_ICENTURY = &H24
            LOCALE_SYSTEM_DEFAULT = &H800
            LOCALE_USER_DEFAULT = &H400
            ''' <summary>
            ''' The negative number mode, whose values 0 to 4 match NUMBERFMT.NegativeOrder.
            ''' </summary>
            LOCALE_INEGNUMBER = &H1010
        End Enum

        ''' <summary>
        ''' Win32 error codes: 122 when the buffer length passed is too small for the result, 1004
        ''' for unsupported flags and 87 for a bad argument.
        ''' </summary>
        Public Const ERROR_INSUFFICIENT_BUFFER As Integer = 122
        Public Const ERROR_INVALID_FLAGS As Integer = 1004
        Public Const ERROR_INVALID_PARAMETER As Integer = 87
        ''' <summary>
        ''' Dim at module level is Private, so it is visible only inside this module and exists once
        ''' for the process.
        ''' </summary>
        Dim m_DT_CURRENTFORMAT As String

        ''' <summary>
        ''' lpLCData must be a string already sized to cchData characters; a Declare passes a ByVal
        ''' String so that the API can write into it and the text is copied back. The call returns
        ''' the number of characters written including the terminating null, 0 on failure, and with
        ''' cchData 0 it returns the length needed.
        ''' </summary>
        Private Declare Function ntGetLocaleInfo Lib "kernel32" Alias "GetLocaleInfoA" (ByVal Locale As Integer, ByVal LCType As Integer, ByVal lpLCData As String, ByVal cchData As Integer) As Integer
        ''' <summary>
        ''' Reads the calling thread's last Win32 error code, for comparison with the constants
        ''' above.
        ''' </summary>
        Private Declare Function GetLastError Lib "kernel32" () As Integer

        ''' <summary>
        ''' The optional arguments follow the shape of Visual Basic's FormatNumber, with Locale
        ''' added first.
        ''' </summary>
        Public Function FormatLocaleNumber( _
           ByVal Locale As Integer, _
           ByVal Expression As Double, _
           Optional ByRef NumDigitsAfterDecimal As Integer = -1, _
           Optional ByRef IncludeLeadingDigit As TriState = TriState.UseDefault, _
           Optional ByRef UseParensForNegativeNumbers As TriState = TriState.UseDefault, _
           Optional ByRef GroupDigits As TriState = TriState.UseDefault _
           ) As String

        End Function

        ''' <summary>
        ''' lpValue may hold only digits, an optional leading minus and one '.' as the decimal
        ''' point, with no grouping. Since lpFormat is always passed, dwFlags must be 0. The call
        ''' returns the characters written including the null, 0 on failure; cchNumber 0 asks for
        ''' the length needed.
        ''' </summary>
        Public Declare Function GetNumberFormat Lib "kernel32" Alias _
           "GetNumberFormatA" (ByVal Locale As Integer, _
                               ByVal dwFlags As Integer, _
                               ByVal lpValue As String, _
                               ByRef lpFormat As NUMBERFMT, _
                               ByVal lpNumberStr As String, _
                               ByVal cchNumber As Integer _
                              ) As Integer

        ''' <summary>
        ''' Field order and types must match the native layout that GetNumberFormatA reads. Grouping
        ''' 3 gives thousands groups, LeadingZero is 0 or 1, and NegativeOrder takes 0 to 4.
        ''' </summary>
        Public Structure NUMBERFMT
            Dim NumDigits As Integer
            Dim LeadingZero As Integer
            Dim Grouping As Integer
            Dim lpDecimalSep As String
            Dim lpThousandSep As String
            Dim NegativeOrder As Integer

        End Structure

        ''' <summary>
        ''' Takes lpValue in the same plain form as GetNumberFormat, with the same rules for dwFlags
        ''' and the return value.
        ''' </summary>
        Public Declare Function GetCurrencyFormat Lib "kernel32" Alias _
           "GetCurrencyFormatA" (ByVal Locale As Integer, _
                                 ByVal dwFlags As Integer, _
                                 ByVal lpValue As String, _
                                 ByRef lpFormat As CURRENCYFMT, _
                                 ByVal lpCurrencyStr As String, _
                                 ByVal cchCurrency As Integer _
                                 ) As Integer

        ''' <summary>
        ''' Adds PositiveOrder (0 to 3) and a NegativeOrder of 0 to 15, which place the symbol and
        ''' sign, plus lpCurrencySymbol; field order must match the native layout.
        ''' </summary>
        Public Structure CURRENCYFMT
            Dim NumDigits As Integer
            Dim LeadingZero As Integer
            Dim Grouping As Integer
            Dim lpDecimalSep As String
            Dim lpThousandSep As String
            Dim NegativeOrder As Integer
            Dim PositiveOrder As Integer
            Dim lpCurrencySymbol As String
        End Structure

        Public Function MyFormatLocaleCurrency( _
                 ByVal Expression As Double, _
                 ByRef lpCurrencySymbol As String, _
                 ByRef lNumDigits As Short, _
                 ByRef eStyle As Short _
                 ) As String

        End Function

        Public Function GetLocaleInfo( _
           ByVal Locale As Integer, _
           ByVal LCType As Integer _
           ) As String

        End Function


        Private Sub DoError(ByRef e As Integer)
        End Sub

        ''' <summary>
        ''' Same argument shape as Visual Basic's FormatCurrency, with Locale first.
        ''' </summary>
        Public Function FormatLocaleCurrency( _
           ByVal Locale As Integer, _
           ByVal Expression As Double, _
           Optional ByRef NumDigitsAfterDecimal As Integer = -1, _
           Optional ByRef IncludeLeadingDigit As TriState = TriState.UseDefault, _
           Optional ByRef UseParensForNegativeNumbers As TriState = TriState.UseDefault, _
           Optional ByRef GroupDigits As TriState = TriState.UseDefault _
           ) As String

        End Function

        Public ReadOnly Property FormatDate() As String
            Get

            End Get
        End Property

        ''' <summary>
        ''' DebuggerHidden stops the debugger from stepping into this member or breaking inside it,
        ''' so an exception raised here is reported at the caller.
        ''' </summary>
        <System.Diagnostics.DebuggerHidden()> Public Function Format(ByVal dt As Date) As String

        End Function

        <System.Diagnostics.DebuggerHidden()> Public Sub GetLocaleDateFormat()

        End Sub

    End Module
End Namespace
