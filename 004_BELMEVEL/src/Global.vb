' Provides the helpers shared across the application: settings lookups on the company and user
' setting objects, conversions between database values, "1"/"0" strings and typed values,
' reflection-based object copying, error and message display, and currency formatting. Most
' helpers read module-level globals such as gCompany, gCompanyStringSettings and
' gUserColorSettings, so those must be filled before the helpers run. Amounts go through two
' separate formatting families: one builds its culture from gCompany.SymbolPosition, the other
' picks a base culture from the currency symbol, and the two mark debit and credit with opposite
' signs.
Imports System.Xml
Imports System.Data
Imports System.IO
Imports ADODB
Imports System.Management
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Drawing.Drawing2D

Public Module [Global]

    <Obsolete()> Public MDIForm1 As Form
    ''' <summary>
    ''' These fixed texts all begin with the same ChrW(20) character, and comparisons such as
    ''' IsEndOfList match the whole string, so that leading character must be kept.
    ''' </summary>
    Public Const NA As String = ChrW(20) & " Not Applicable"
    Public Const ENDOFLIST As String = ChrW(20) & " End of List"
    Public Const PRIMARY As String = ChrW(20) & " Primary"

    Public Const CLASSNAME_SPLITTER As String = ChrW(255) ' ÿ
    Public Const ALL_ITEMS As String = ChrW(20) & " All Items"

    Public Sub ApplicationExit(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Public Sub ApplicationIdleBackgroundTask(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' True only when the company setting holds exactly "1", the same encoding Bool2Str writes; any
    ''' other text, including "true", counts as false.
    ''' </summary>
    Public Function HasServiceTax() As Boolean
        HasServiceTax = gCompanyStringSettings.GetSetting(StringSettings.ApplyServiceTax) = "1"
    End Function

    Public Sub Upgrade()

    End Sub

    Public Function GetGodownMastersSingularTitle() As String
        Return gCompanyStringSettings.GetSetting(StringSettings.GodownMastersSingularTitle)
    End Function

    Public Function GetGodownMastersPluralTitle() As String
        Return gCompanyStringSettings.GetSetting(StringSettings.GodownMastersPluralTitle)
    End Function

    ''' <summary>
    ''' Builds the path under the startup folder from the company database name used twice, e.g. a
    ''' database Shop1 gives &lt;startup&gt;\Data\Shop1\Shop1.cfg; gCompany must already be set.
    ''' </summary>
    Public Function GetSettingsFileName() As String

        Dim AP As String = GetApplicationDataPath()

        Dim CompanyDB As String = gCompany.Database
        Return AP & "\Data\" & CompanyDB & "\" & CompanyDB & ".cfg"

    End Function

    ''' <summary>
    ''' When the theme is None no brush comes back and nothing is painted here; otherwise the whole
    ''' form width and height are filled with a brush whose gradient is defined over only the top
    ''' quarter, so the brush's wrap mode decides how the rest looks.
    ''' </summary>
    Public Sub PaintFormBackground(ByVal sender As Form, ByVal e As PaintEventArgs)

        'paint a background (no need for double buffering since background is static while resizing)
        Dim gb As LinearGradientBrush = GetFormBackgroundBrush(sender.Width, sender.Height)
        If gb Is Nothing Then Exit Sub
        e.Graphics.FillRectangle(gb, 0, 0, sender.Width, sender.Height)

    End Sub

    ''' <summary>
    ''' Copies gUser.FullName into My.Settings.UserID, so gUser must be set before this runs.
    ''' </summary>
    Public Sub SaveUserIDGUID()

        My.Settings.UserID = gUser.FullName

    End Sub

    ''' <summary>
    ''' The theme setting only switches the gradient on or off: every value other than None yields
    ''' the same caption-to-control vertical gradient. Its height is a quarter of the form height
    ''' converted with CType, which rounds halves to even, e.g. 602 / 4 = 150.5 becomes 150.
    ''' </summary>
    Public Function GetFormBackgroundBrush(ByVal width As Integer, ByVal height As Integer) As LinearGradientBrush

        'get the background theme
        Dim theme As ColorScheme = CType(gUserColorSettings.GetSetting(ColorSettings.BackgroundTheme), ColorScheme)
        If theme = ColorScheme.None Then
            Return Nothing
        Else
            'draw the background gradient
            Return New LinearGradientBrush(New Rectangle(0, 0, width, CType(height / 4, Integer)), SystemColors.ActiveCaption, SystemColors.Control, LinearGradientMode.Vertical)
        End If


    End Function

    ''' <summary>
    ''' CR and LF become spaces, so a word at the end of one line stays apart from the first word
    ''' of the next.
    ''' </summary>
    Public Function CleanUpQuery(ByVal query As String) As String

        Dim cleanedQuery As String = query
        Dim regex As System.Text.RegularExpressions.Regex

        'carriage return
        regex = New System.Text.RegularExpressions.Regex(ControlChars.Cr)
        cleanedQuery = regex.Replace(cleanedQuery, " ")

        'line feed
        regex = New System.Text.RegularExpressions.Regex(ControlChars.Lf)
        cleanedQuery = regex.Replace(cleanedQuery, " ")

        'extra whitespace
        regex = New System.Text.RegularExpressions.Regex("\s\s")
        ' Each pass replaces non-overlapping pairs of whitespace characters with one space, so a
        ' run roughly halves; the two spaces left by a CR LF pair become one here.
        cleanedQuery = regex.Replace(cleanedQuery, " ")

        'extra whitespace
        regex = New System.Text.RegularExpressions.Regex("\s\s")
        ' The second pass halves runs again, so runs of up to four whitespace characters end as a
        ' single space, while a run of five becomes three after the first pass and two after this
        ' one.
        cleanedQuery = regex.Replace(cleanedQuery, " ")

        'return new query
        Return cleanedQuery

    End Function

    ''' <summary>
    ''' Writes three registry keys first and then sets expireon to today on every row of the
    ''' generation table; the registry writes stay in place if the SQL fails. The date is
    ''' concatenated as text, so it takes the current culture's date format.
    ''' </summary>
    Sub UpdateExpiryDate()
        Try
            gStartupSpashScreen.UpdateLblStatus = "Updating Expiry Date..."

            gSysRegistry.SetKey(RegistryKeys.Basic.InstallValue, RegistryKeys.Values.FalseValue)
            gSysRegistry.SetKey(RegistryKeys.Basic.IsFullVersion, RegistryKeys.Values.TrueValue)
            gSysRegistry.SetKey(RegistryKeys.Basic.OriginalExpiry, Now.ToShortDateString)

            Dim sql As String = "update generation set expireon = '" & Now.Date & "'"
            gCon.Execute(sql)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Makes a shallow copy by calling the protected Object.MemberwiseClone through reflection,
    ''' since it can't be called directly from outside the type; reference-type fields in the copy
    ''' still point at the same objects as the original. A Nothing argument fails at obj.GetType.
    ''' </summary>
    Public Function XCopy(ByVal obj As Object) As Object
        Try
            Return obj.GetType.InvokeMember( _
                "MemberwiseClone", _
                Reflection.BindingFlags.InvokeMethod Or _
                Reflection.BindingFlags.Instance Or _
                Reflection.BindingFlags.NonPublic, _
                Nothing, obj, Nothing)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Only the exact text "1" is True; "0", "true", " 1" and Nothing all give False.
    ''' </summary>
    Public Function Str2Bool(ByVal s As String) As Boolean

        Return s = "1"

    End Function

    Public Function Bool2Str(ByVal b As Boolean) As String

        If b Then
            Return "1"
        Else
            Return "0"
        End If

    End Function

#Region "CheckNull"

    ''' <summary>
    ''' DBNull becomes an empty string; any other value goes through CStr.
    ''' </summary>
    Function CheckNullString(ByVal value As Object) As String
        If IsDBNull(value) Then
            Return String.Empty
        Else
            Return CStr(value)
        End If
    End Function

    ''' <summary>
    ''' DBNull becomes 0, so a missing amount and a stored zero read the same.
    ''' </summary>
    Function CheckNullDecimal(ByVal value As Object) As Decimal
        If IsDBNull(value) Then
            Return 0
        Else
            Return CDec(value)
        End If
    End Function

    Function CheckNullInteger(ByVal value As Object) As Integer
        If IsDBNull(value) Then
            Return 0
        Else
            Return CInt(value)
        End If
    End Function

    ''' <summary>
    ''' Returning Nothing from a Date function gives Date.MinValue, so a missing date can't be told
    ''' apart from a stored Date.MinValue.
    ''' </summary>
    Function CheckNullDate(ByVal value As Object) As Date
        If IsDBNull(value) Then
            Return Nothing
        Else
            Return CDate(value)
        End If
    End Function

    ''' <summary>
    ''' Returning Nothing from a Boolean function gives False, so DBNull and a stored False read the
    ''' same.
    ''' </summary>
    Function CheckNullBoolean(ByVal value As Object) As Boolean
        If IsDBNull(value) Then
            Return Nothing
        Else
            Return CBool(value)
        End If
    End Function

#End Region

#Region "BELMEVEL Namespace"

    ''' <summary>
    ''' Strips the "C" and "D" markers the Dr/Cr formatters append without touching the sign, so
    ''' "500.00 D" and "500.00 C" both give 500; the remaining text must still convert with CDec or
    ''' an exception is thrown.
    ''' </summary>
    Public Function ReturnValue(ByVal value As String) As Decimal
        Return CDec(value.Replace("C", "").Replace("D", ""))
    End Function

    ''' <summary>
    ''' Val reads only the leading number and always treats '.' as the decimal point regardless of
    ''' culture: "12.5kg" gives 12.5, "1,234" gives 1 and "abc" gives 0; the Double result is then
    ''' converted to Decimal.
    ''' </summary>
    Public Function ValDecimal(ByVal value As String) As Decimal

        Return Val(value)

    End Function

    ''' <summary>
    ''' Sets each public property of target from the source property with the same name, scanning
    ''' all source properties for every target property. A failing get or set (read-only target,
    ''' type mismatch, indexed property) is rethrown, so target may be left with only the properties
    ''' before the failing one copied.
    ''' </summary>
    Public Function Copy(ByVal source As Object, ByVal target As Object) As Boolean

        For Each targetProperty As System.Reflection.PropertyInfo In target.GetType().GetProperties()
            Try
                For Each sourceProperty As System.Reflection.PropertyInfo In source.GetType().GetProperties()
                    If targetProperty.Name = sourceProperty.Name Then
                        Dim prevValue = sourceProperty.GetValue(source, Nothing)
                        targetProperty.SetValue(target, prevValue, Nothing)
                    End If
                Next
            Catch ex As Exception
                Throw ex
            End Try
        Next

    End Function

    ''' <summary>
    ''' Same name matching as Copy, but an exception for one target property is swallowed and
    ''' copying moves on to the next target property, so every copyable value is transferred and
    ''' failures stay silent.
    ''' </summary>
    Public Function CopyAll(ByVal source As Object, ByVal target As Object) As Boolean

        For Each targetProperty As System.Reflection.PropertyInfo In target.GetType().GetProperties()
            Try
                For Each sourceProperty As System.Reflection.PropertyInfo In source.GetType().GetProperties()
                    If targetProperty.Name = sourceProperty.Name Then
                        Dim prevValue = sourceProperty.GetValue(source, Nothing)
                        targetProperty.SetValue(target, prevValue, Nothing)
                    End If
                Next
            Catch ex As Exception

            End Try
        Next

    End Function

    ''' <summary>
    ''' Blends each channel as alpha times the fore channel plus (1 - alpha) times the background
    ''' channel, rounding each term separately; e.g. fore R 200, background R 100, alpha 0.25 gives
    ''' 50 + 75 = 125. Alpha 1 returns the fore color, 0 the background, and the three-argument
    ''' FromArgb makes the result fully opaque. Alpha outside 0 to 1 can push a channel past 0–255,
    ''' which makes Color.FromArgb throw.
    ''' </summary>
    <DebuggerHidden()> _
    Public Function CalculateColor(ByVal foreColor As System.Drawing.Color, ByVal backgroundColor As System.Drawing.Color, ByVal alpha As Decimal) As Drawing.Color

        'Given an foreColor color, a background BackGroundColor and the value of alpha determine the new color when the alpha value is applied        

        Dim newFTRc As Integer
        Dim newFTGc As Integer
        Dim newFTBc As Integer

        newFTRc = CInt(alpha * foreColor.R) + CInt((1 - alpha) * backgroundColor.R)
        newFTGc = CInt(alpha * foreColor.G) + CInt((1 - alpha) * backgroundColor.G)
        newFTBc = CInt(alpha * foreColor.B) + CInt((1 - alpha) * backgroundColor.B)

        Return Drawing.Color.FromArgb(newFTRc, newFTGc, newFTBc)

    End Function

    ''' <summary>
    ''' Data lives under the executable's startup folder, and GetSettingsFileName builds on this
    ''' value.
    ''' </summary>
    Public Function GetApplicationDataPath() As String

        Return Application.StartupPath

    End Function

    ''' <summary>
    ''' Focuses the control carried by the exception, sets ExceptionShown and picks the text to
    ''' show. The type tests use Is GetType, so only exact types match; a subclass of
    ''' ValidationException takes the generic branch.
    ''' </summary>
    Public Sub ShowErrorMessage(ByVal ex As Exception)

        Dim msg As String = String.Empty

        If (ex Is Nothing) Then
            Throw New ArgumentNullException("ex")
        End If

        ExceptionShown = True

        Dim errorInMandatoryColumn As Boolean = False
        ' A mandatory-column exception only moves focus here; its text is still chosen by the
        ' generic branch below, because it is not exactly a ValidationException.
        If (ex.GetType Is GetType(BELMEVEL.Grouping.WasValidationErrorInMandatoryColumnException)) Then
            Dim myEx As BELMEVEL.Grouping.WasValidationErrorInMandatoryColumnException = ex
            If myEx.InputControl IsNot Nothing Then
                Dim g As BELMEVEL.Grouping.GridControl = TryCast(myEx.InputControl, BELMEVEL.Grouping.GridControl)
                If g IsNot Nothing Then
                    myEx.InputControl.Focus()
                    errorInMandatoryColumn = True
                Else
                    myEx.InputControl.Focus()
                    errorInMandatoryColumn = True
                End If
            End If
        End If

        If (ex.GetType Is GetType(ValidationException)) Then
            Dim myEx As ValidationException = ex
            If myEx.Ctl IsNot Nothing Then
                myEx.Ctl.Focus()
            End If

            msg = ex.Message
        Else
            ' An empty message and the assembly-load failure text get replacement wording; any
            ' other message is shown as it is.
            If (String.IsNullOrEmpty(ex.Message)) Then
                msg = "An unidentified error occured. Though unlikely, this may be a T++ Defect." & ControlChars.NewLine & "Please contact support@vendor.example"
            ElseIf (ex.Message.IndexOf("used by the T++.dll assembly") >= 0) Then
                msg = "T++.dll version " & ", which is required to run this software could not be located. Please copy the T++.dll version " & " to the software folder."
            Else
                msg = ex.Message
            End If
        End If

        ShowMessage(msg, "T++", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub

    <DebuggerHidden()> _
    Public Function ShowMessage(ByVal text As String, Optional ByVal caption As String = "T++", _
                                Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK, _
                                Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.Information, _
                                Optional ByVal defaultButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1) As DialogResult

        ' Returns the button the user chose, so callers passing YesNo or OKCancel can branch on
        ' it.
        Return MessageBox.Show(text, caption, buttons, icon, defaultButton)

    End Function

    <DebuggerHidden()> _
    Public Function GetItemID(ByVal ctl As Object, ByVal index As Integer) As Integer
        ' Item data that isn't numeric, such as Nothing or text, maps to gUnknownID; numeric text
        ' is converted with CInt, which rounds halves to even, so "12.5" gives 12 and "13.5" gives
        ' 14.
        Dim val As Object = GetItemData(ctl, index)
        If IsNumeric(val) Then
            Return CInt(val)
        Else
            Return gUnknownID
        End If
    End Function

    <DebuggerHidden()> _
    Public Function GetItemData(ByVal ctl As Object, ByVal index As Integer) As Object
        ' ctl must be an EnhancedCombo; any other control makes CType throw InvalidCastException.
        Return CType(ctl, UtilityLibrary.Widgets.EnhancedCombo).ItemData(index)
    End Function

    <DebuggerHidden()> _
    Public Function IsEndOfList(ByVal value As String) As Boolean
        ' Exact match against ENDOFLIST, leading control character included.
        Return value = ENDOFLIST
    End Function

    <DebuggerHidden()> _
    Public Function strComparison(ByVal value As String) As String
        ' Doubles single quotes so the text can sit inside a SQL string literal, lower-cases it
        ' and prefixes an underscore, e.g. "Rock'n" becomes "_rock''n".
        Return "_" & value.Replace("'", "''").ToLower
    End Function

#Region "Unused"

    Public Function CreateGUID() As String
        ' The "N" format gives 32 hex digits with no hyphens or braces, then upper-cased.
        Return System.Guid.NewGuid.ToString("N").ToUpper
    End Function

    <Obsolete()> _
    Public Sub ProperCase(ByRef ctl As Windows.Forms.TextBox, ByRef KeyCode As Short)

        If KeyCode <> Keys.Tab Then
            If ctl.SelectionStart = 0 Then ctl.Text = StrConv(ctl.Text, VbStrConv.ProperCase)
        End If

    End Sub

#End Region

#Region "Utility"
    Public Function DaysInMonth(ByVal value As Date) As Integer
        Try
            Select Case value.Month()
                Case 2
                    ' Gregorian leap rule: a year divisible by 4 but not by 100, or divisible by
                    ' 400, gives February 29 days; a year divisible by 100 but not by 400 gives
                    ' 28.
                    If ((value.Year Mod 4 = 0 AndAlso value.Year Mod 100 <> 0) OrElse value.Year Mod 400 = 0) Then
                        Return 29
                    Else
                        Return 28
                    End If
                Case 4, 6, 9, 11
                    Return 30
                Case Else
                    Return 31
            End Select
        Catch ex As Exception
            Throw ex
        End Try

    End Function

#Region "Format Amount"

    ''' <summary>
    ''' gCompany.SymbolPosition is handed to the CultureInfo constructor, so it must identify a
    ''' valid culture or construction throws; that culture supplies grouping and patterns, and only
    ''' symbol and decimal digits are overridden. A call with a String argument binds to the private
    ''' overload further down, not this one.
    ''' </summary>
    Public Function GetCulture(Optional ByVal CurrencyDecimalDigits As Integer = 2) As CultureInfo
        Dim provider As New System.Globalization.CultureInfo(gCompany.SymbolPosition)
        provider.NumberFormat.CurrencySymbol = gCompany.CurrencySymbol
        provider.NumberFormat.CurrencyDecimalDigits = CurrencyDecimalDigits
        Return provider
    End Function

    Public Function FormatAmount(ByVal Value As Decimal, ByVal CurrencyDecimalDigits As Integer) As String

        Dim provider As System.Globalization.CultureInfo = GetCulture(CurrencyDecimalDigits)
        Return Value.ToString("C", provider)

    End Function

    ''' <summary>
    ''' The string is converted with CType under the current culture and throws on text that isn't a
    ''' number.
    ''' </summary>
    Public Function FormatAmount(ByVal Value As String, ByVal bAddDrCr As Boolean) As String
        If bAddDrCr Then
            Return FormatAmount(CType(Value, Decimal), bAddDrCr)
        Else
            Return FormatAmount(CType(Value, Decimal))
        End If
    End Function
    ''' <summary>
    ''' Negative values get " D" and zero or positive values " C", each after the formatted absolute
    ''' value; e.g. -1250.5 becomes the two-decimal formatted 1250.50 followed by " D". Without the
    ''' flag the signed value is formatted with two decimals.
    ''' </summary>
    Public Function FormatAmount(ByVal Value As Decimal, ByVal bAddDrCr As Boolean) As String
        Dim r As System.Globalization.CultureInfo

        r = GetCulture(2)

        If bAddDrCr Then
            Dim amt As String = FormatAmount(System.Math.Abs(Value))
            If Value < 0 Then
                Return amt + " D"
            Else
                Return amt + " C"
            End If
        Else
            Return Value.ToString("C", r)
        End If
    End Function

    ''' <summary>
    ''' CType can't convert DBNull to Decimal, so database values need CheckNullDecimal first.
    ''' </summary>
    Public Function FormatAmount(ByVal Value As Object, ByVal bAddDrCr As Boolean) As String
        Return FormatAmount(CType(Value, Decimal), bAddDrCr)
    End Function

    ''' <summary>
    ''' Converting Double to Decimal throws OverflowException for NaN, infinity or magnitudes beyond
    ''' Decimal's range.
    ''' </summary>
    Public Function FormatAmount(ByVal Value As Double) As String
        Return FormatAmount(CType(Value, Decimal))
    End Function
    Public Function FormatAmount(ByVal Value As Decimal) As String

        Dim provider As System.Globalization.CultureInfo = GetCulture()
        Return Value.ToString("C", provider)

    End Function
    Public Function FormatAmount(ByVal Value As String) As String
        Return FormatAmount(CType(Value, Decimal))
    End Function
    Public Function FormatAmount(ByVal Value As Object) As String
        Return FormatAmount(CType(Value, Decimal))
    End Function

#End Region

#Region "Bar Code Support Functions"

    ''' <summary>
    ''' Folds the ASCII bytes of the text into eight byte buckets by position mod 8, adding each
    ''' byte and wrapping at 256, then builds the number from buckets 7, 6 and 5 only, each reduced
    ''' by one and weighted 100000, 10000 and 100; e.g. buckets 10, 20 and 30 give 900000 + 190000 +
    ''' 2900 = 1092900.
    ''' </summary>
    Public Function GenerateBarCode(ByVal sGuid As String) As Long
        '2 CODES METHOD


        Const Bits = &H100      '8 bit ie 0-255 
        Dim sName As String

        Dim vGuid() As Byte     'bytes of the GUID 
        Dim BarCodeNum(0 To 7) As Byte          '8 bytes only Only want top 16 digits so 8 bytes 

        'Convert GUID to unique BarCodeNumber 
        sName = sGuid                           'the Unique GUID 
        ' Characters outside ASCII are encoded as '?', so they all add the same byte.
        vGuid = System.Text.Encoding.ASCII.GetBytes(sName) 'Converts to bytes 

        'Compress the GUID to 8 bytes i.e. 16 digit  BarCodeNumber 
        'So we can generate two unique numbers for up to 65 536 items no. 
        'and hold it in a Long relatively smallnumber that can be easily stored 
        'for use of reenter GUID when Querying. 
        Dim i As Integer
        ' Addition mod 256 doesn't depend on order, so walking from the last byte down gives the
        ' same buckets as walking forward; text shorter than eight characters leaves bucket 7 at
        ' zero and shorter than six leaves bucket 5 at zero.
        For i = UBound(vGuid) To 0 Step -1
            BarCodeNum(i Mod 8) = CByte((CInt(BarCodeNum(i Mod 8)) + vGuid(i)) Mod Bits)
        Next i

        ' Byte minus the Integer literal 1 widens to Integer, so a zero bucket contributes -1
        ' times its weight instead of wrapping.
        Return (CLng(BarCodeNum(7) - 1) * 100000) + (CLng(BarCodeNum(6) - 1) * 10000) + (CLng(BarCodeNum(5) - 1) * 100)

    End Function

#End Region

#End Region

#End Region

#Region "Currency Formatting"

    ''' <summary>
    ''' Goes through the private symbol-based GetCulture, not the SymbolPosition one, so the text
    ''' can differ from FormatAmount(Decimal) for the same amount.
    ''' </summary>
    Public Function FormatAmount(ByVal Value As Decimal, ByVal currencySymbol As String) As String

        Dim culture As CultureInfo = GetCulture(currencySymbol)

        Return Value.ToString("C", culture)

    End Function

    Public Function FormatAmount(ByVal Value As Double, ByVal currencySymbol As String) As String

        Return FormatAmount(CDec(Value), currencySymbol)

    End Function

    Public Function FormatAmount(ByVal Value As Object, ByVal currencySymbol As String) As String

        Return FormatAmount(CDec(Value), currencySymbol)

    End Function

    ''' <summary>
    ''' Here a positive value gets " D" while zero and negatives get " C", the reverse of
    ''' FormatAmount(Decimal, Boolean); e.g. 300 gives the formatted 300 followed by " D".
    ''' </summary>
    Public Function FormatAmountDrCr(ByVal Value As Decimal, ByVal currencySymbol As String) As String

        Dim formattedValue As String = FormatAmount(Math.Abs(Value), currencySymbol)
        If Value > 0 Then
            Return formattedValue & " D"
        Else
            Return formattedValue & " C"
        End If

    End Function

    Public Function FormatAmountDrCr(ByVal Value As Double, ByVal currencySymbol As String) As String

        Return FormatAmountDrCr(CDec(Value), currencySymbol)

    End Function

    Public Function FormatAmountDrCr(ByVal Value As Object, ByVal currencySymbol As String) As String

        Return FormatAmountDrCr(CDec(Value), currencySymbol)

    End Function

    ''' <summary>
    ''' The company's own symbol takes the company's decimal places and symbol options; any other
    ''' symbol is formatted with two decimals and no suffix or space.
    ''' </summary>
    Private Function GetCulture(ByVal currencySymbol As String) As CultureInfo

        'get culture based on currency symbol
        Dim culture As CultureInfo

        If currencySymbol = gCompany.CurrencySymbol Then
            Dim symbolSuffixed As Boolean = gCompany.SuffixedSymbol
            Dim decimalPlaces As Integer = gCompany.DecimalPlaces
            Dim hasSpace As Boolean = gCompany.SpaceBtwSymbol
            Dim inMillions As Boolean = gCompany.InMillions
            culture = GetCulture(currencySymbol, decimalPlaces, symbolSuffixed, hasSpace, inMillions)
        Else
            culture = GetCulture(currencySymbol, 2, False, False, False)
        End If

        Return culture

    End Function

    Private Function GetCulture(ByVal currencySymbol As String, ByVal decimalPlaces As Integer, ByVal symbolSuffixed As Boolean, ByVal hasSpace As Boolean, ByVal inMillions As Boolean) As CultureInfo

        'get culture based on currency symbol
        Dim culture As CultureInfo
        ' The base culture decides digit grouping and default placement: symbols equal to
        ' gUSDollar, "€" and gRUPees start from en-US, en-GB and en-IN, so 1234567 groups as
        ' 12,34,567 under en-IN, and any other symbol starts from the invariant culture.
        Select Case currencySymbol
            Case gUSDollar
                culture = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
            Case "€"
                culture = System.Globalization.CultureInfo.CreateSpecificCulture("en-GB")
            Case gRUPees
                culture = System.Globalization.CultureInfo.CreateSpecificCulture("en-IN")
            Case Else
                culture = System.Globalization.CultureInfo.CreateSpecificCulture("")
        End Select

        'set currency symbol
        culture.NumberFormat.CurrencySymbol = currencySymbol
        culture.NumberFormat.CurrencyDecimalDigits = decimalPlaces
        If symbolSuffixed Then
        Else
            If hasSpace Then
                ' With a prefixed symbol and hasSpace, patterns 2 and 9 put a space after the
                ' symbol, giving "Rs 1,250.00" and "-Rs 1,250.00" for a symbol Rs; without
                ' hasSpace the base culture's patterns remain.
                culture.NumberFormat.CurrencyPositivePattern = 2
                culture.NumberFormat.CurrencyNegativePattern = 9
            End If
        End If

        Return culture

    End Function

#End Region

End Module
