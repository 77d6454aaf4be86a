' Parses a free-form amount-and-rate text into base and foreign amounts, currency names and an
' exchange rate, and formats display strings from them. The constructors chain down to NewX, which
' stores the text, exchange date, rate type, currency id and sign flag. AmountString and
' ForexAmountString call Validate, which matches a nine-separator regular expression. GetData then
' fills the amounts and names, normalizes the names through the cached tblCurrency rows and
' fetches a rate for the exchange date, and the Get*String methods format those fields.
' GetConversionString also needs ForExCurrency set by the caller, because it looks up the standard
' rate by that currency's key.
Option Compare Text
Option Explicit On

Imports System.Text.RegularExpressions
Imports System.Text
<Serializable()> _
Public Class CurrencyParser
    Implements IDisposable
    ''' <summary>
    ''' Each \W+ needs at least one non-word character, and GetPattern uses it nine times. A match
    ''' therefore needs at least nine such characters (spaces, '@', '=', '/', '$' and the like) in
    ''' the text.
    ''' </summary>
    Private Const _Separator As String = "(?:\W+)"
    Private Const _Slash As String = "(?<Slash>\/)?"
    Private Const _Equals As String = "(?<Equals>\=)?"
    ''' <summary>
    ''' Optional markers: Slash adds "/" to the foreign name, and Equals adds "=" to the base name
    ''' and turns HaveNegativeSign on.
    ''' </summary>
    Private Const _AtTheRate As String = "(?<AtTheRate>\@)?"
    Private Const _Symbol1 As String = "(?<Symbol1>[-+]?[A-Za-z\$\£\¥\¢\.]+)?"
    Private Const _Symbol2 As String = "(?<Symbol2>[-+]?[A-Za-z\$\£\¥\¢\.]+)?"
    Private Const _Symbol3 As String = "(?<Symbol3>[-+]?[A-Za-z\$\£\¥\¢\.]+)?"
    Private Const _Symbol4 As String = "(?<Symbol4>[-+]?[A-Za-z\$\£\¥\¢\.]+)?"
    ''' <summary>
    ''' The value groups are not optional and can match empty, so Value1 and Value2 always have a
    ''' Captures(0); Value4 is tested with Success before it is read.
    ''' </summary>
    Private Const _Value1 As String = "(?<Value1>([-+]?(\d+)?(\.\d+)?)|(\.\d+))"
    Private Const _Value2 As String = "(?<Value2>([-+]?(\d+)?(\.\d+)?)|(\.\d+))"
    Private Const _Value3 As String = "(?<Value3>([-+]?(\d+)?(\.\d+)?)|(\.\d+))"
    Private Const _Value4 As String = "(?<Value4>([-+]?(\d+)?(\.\d+)?)|(\.\d+))"
    Private dtCurrency As DataTable
    ''' <summary>
    ''' Exchange date with the time of day stripped in NewX, used for the rate lookups and the
    ''' standard-rate read.
    ''' </summary>
    Private dtExchangeDate As DateTime
    Private ExchangeType As eTypeOfExchangeRate
    Private sInput As String
    Private CurrencyID As String
    Private BaseConvAmount As Decimal
    Private ForExConvAmount As Decimal
    Private ValidData As Boolean
    ''' <summary>
    ''' Set from the constructor (true by default) and forced on by an '=' in the text; when set,
    ''' the output strings put '-' before the amounts.
    ''' </summary>
    Private HaveNegativeSign As Boolean
    Private dBaseAmount As Decimal
    ''' <summary>
    ''' Set by IsValid when the rate is 0.
    ''' </summary>
    Private OnlyBaseAmount As Boolean
    Private mBaseCurrencyName As String
    Private mForExCurrencyName As String
    Private mConvertionRate As Decimal
    Private mForExCurrency As ICurrency
    Private mBaseCurrency As ICurrency
    Private disposedValue As Boolean

    Private Function GetPattern() As String
        ' The three markers come first, then Symbol1, Value1, Symbol2, Value2, Symbol3, Value3,
        ' Symbol4 and Value4, with a separator between each piece.
        Return _Separator & _Slash & _Equals & _AtTheRate & _Separator & _Symbol1 & _Separator & _Value1 & _Separator & _Symbol2 & _Separator & _Value2 & _Separator & _Symbol3 & _Separator & _Value3 & _Separator & _Symbol4 & _Separator & _Value4
    End Function

    ''' <summary>
    ''' Defaults when not given are HaveNegativeSign true, today's date, currency id 0 and the
    ''' standard rate type; every chain ends in NewX.
    ''' </summary>
    Public Sub New(ByVal Str As String)
        Me.New(Str, True)
    End Sub
    Public Sub New(ByVal Str As String, ByVal NegativeSign As Boolean)
        Me.New(Str, DateTime.Now.Date, NegativeSign, 0, eTypeOfCurrencyRate.StandardRate)
    End Sub
    Public Sub New(ByVal Str As String, ByVal dtEx As DateTime, ByVal type As eTypeOfCurrencyRate)
        Me.New(Str, dtEx, 0, type)
    End Sub
    Public Sub New(ByVal Str As String, ByVal CurrID As Integer)
        Me.New(Str, DateTime.Now.Date, CurrID, eTypeOfCurrencyRate.StandardRate)
    End Sub
    Public Sub New(ByVal Str As String, ByVal NegativeSign As Boolean, ByVal CurrID As Integer)
        Me.New(Str, DateTime.Now.Date, NegativeSign, CurrID, eTypeOfCurrencyRate.StandardRate)
    End Sub
    Public Sub New(ByVal Str As String, ByVal dtEx As DateTime, ByVal CurrID As Integer, ByVal type As eTypeOfCurrencyRate)
        Me.New(Str, dtEx, True, CurrID, type)
    End Sub
    Public Sub New(ByVal Str As String, ByVal dtEx As DateTime, ByVal NegativeSign As Boolean, _
    ByVal CurrID As Integer, ByVal type As eTypeOfCurrencyRate)
        MyBase.New()
        NewX(Str, dtEx, NegativeSign, CurrID, type)
    End Sub
    ''' <summary>
    ''' Public, so an instance can be pointed at new input. It stores settings only, and parsing
    ''' waits for Validate.
    ''' </summary>
    Public Sub NewX(ByVal Str As String, ByVal dtEx As DateTime, ByVal NegativeSign As Boolean, _
        ByVal CurrID As Integer, Optional ByVal type As eTypeOfCurrencyRate = eTypeOfCurrencyRate.StandardRate)
        sInput = Str
        Me.ExchangeType = type
        Me.CurrencyID = CStr(CurrID)
        Me.HaveNegativeSign = NegativeSign
        Me.dtExchangeDate = dtEx
        ' IsDate on a DateTime argument is true, so the value is always rebuilt. Formatting to
        ' year/month/day and parsing back drops the time of day, so a value at 14:30 becomes
        ' midnight of that day. The quoted slashes keep the separator fixed whatever the culture.
        If IsDate(dtEx) Then
            Me.dtExchangeDate = DateTime.ParseExact(dtEx.ToString("yyyy'/'MM'/'dd"), "yyyy'/'MM'/'dd", Nothing)
        End If
    End Sub


    'forex i.e. received from gui, possible values:3 USD @ 4 INR OR 6 INR @ 8 INR
    Public Sub New(ByVal forexAmount As String, ByVal forexcurrency As String, ByVal attheRate As String)
        ' Builds "<amount> <currency> @ <rate>" without calling NewX. The exchange date therefore
        ' stays DateTime.MinValue, HaveNegativeSign is false and CurrencyID stays Nothing, which
        ' never equals "0" in the tests in GetConversionString.
        sInput = forexAmount & " " & forexcurrency & " @ " & attheRate
    End Sub

    Public Property ForExCurrency() As ICurrency
        Get
            Return mForExCurrency
        End Get
        Set(ByVal ForExCurrency As ICurrency)
            Me.mForExCurrency = ForExCurrency
        End Set
    End Property
    Public Property BaseCurrency() As ICurrency
        Get
            Return mBaseCurrency
        End Get
        Set(ByVal BaseCurrency As ICurrency)
            Me.mBaseCurrency = BaseCurrency
        End Set
    End Property

    ''' <summary>
    ''' Re-parses sInput, then joins the base amount, the conversion text and the foreign amount. A
    ''' negative 100 with foreign 25 EUR starts "-100" and ends "-25 EUR". The result is Nothing
    ''' when Validate fails.
    ''' </summary>
    Public ReadOnly Property AmountString() As String
        Get
            If Validate() Then
                Return GetAmountString() & GetConversionString() & GetForexAmountString()
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public ReadOnly Property ForexAmountString() As String
        Get
            If Validate() Then
                Return GetForexAmountString()
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public Property ForExCurrencyName() As String
        Get
            Return Me.mForExCurrencyName
        End Get
        Set(ByVal Value As String)
            Me.mForExCurrencyName = Value
        End Set
    End Property

    Public Property ConvertionRate() As Decimal
        Get
            Return Me.mConvertionRate
        End Get
        Set(ByVal Value As Decimal)
            Me.mConvertionRate = Value
        End Set
    End Property

    Public Property BaseCurrencyName() As String
        Get
            Return Me.mBaseCurrencyName
        End Get
        Set(ByVal Value As String)
            Me.mBaseCurrencyName = Value
        End Set
    End Property

    Private mBaseCurrencyAmount As Decimal
    Public Property BaseCurrencyAmount() As Decimal
        Get
            Return mBaseCurrencyAmount
        End Get
        Set(ByVal Value As Decimal)
            mBaseCurrencyAmount = Value
        End Set
    End Property
    Private mForeignCurrencyAmount As Decimal
    Public Property ForeignCurrencyAmount() As Decimal
        Get
            Return mForeignCurrencyAmount
        End Get
        Set(ByVal Value As Decimal)
            mForeignCurrencyAmount = Value
        End Set
    End Property

    Private mIsCredit As Boolean
    Public Property IsCredit() As Boolean
        Get
            Return mIsCredit
        End Get
        Set(ByVal Value As Boolean)
            mIsCredit = Value
        End Set
    End Property


    Private Function GetConversionString() As String
        Dim sTempForeignSign As String
        Dim sTempForeignAmount As String
        Dim sTempBaseSign As String
        Dim sTempBaseAmount As String
        Dim dConvRate As Decimal
        Dim retStr As String = ""
        ' Handles two cases: both amount strings present, or only the foreign one; with neither,
        ' the empty string from the declaration is returned.
        If sBaseAmount.Length <> 0 And sForeignAmount.Length <> 0 Then
            sTempBaseSign = Me.mBaseCurrencyName
            sTempBaseAmount = Me.mBaseCurrencyAmount.ToString
            ' Both name slots carry the base currency name in this method.
            sTempForeignSign = Me.mBaseCurrencyName
            sTempForeignAmount = Me.mForeignCurrencyAmount.ToString
            dConvRate = Me.mConvertionRate
            ' The round trip through "0.00####" rounds the rate to at most six decimals, so
            ' 3.14159265 becomes 3.141593.
            dConvRate = Decimal.Parse(dConvRate.ToString("0.00####"))

            Dim tmpForExCrmAmount As Decimal = 0
            Dim tmpBaseCrmAmount As Decimal = 0

            ' Multiplies the base amount by the reciprocal rate rounded to two places, then cuts
            ' (does not round) the result to two decimals: 100 at rate 4 gives 100 × 0.25 = 25,
            ' and 12.349 would become 12.34. A zero rate throws DivideByZeroException here.
            tmpBaseCrmAmount = CType(sTempBaseAmount, Decimal) * Math.Round(1 / dConvRate, 2)
            tmpBaseCrmAmount = System.Math.Truncate(tmpBaseCrmAmount * 100) / 100

            ' Formatting and reparsing the date drops its time part before the lookup.
            Dim Tempdate As Date = CType(Me.dtExchangeDate.ToString("yyyy/MM/dd"), Date)
            Dim oReadCurrency As New CurrencyLayerDesc.ReadCurrency
            ' ForExCurrency must be set before this runs, and a Nothing value throws
            ' NullReferenceException here. Its PrimaryKey and the date select the standard rate.
            Dim result As Boolean = oReadCurrency.GETCURRENCY(Me.ForExCurrency.PrimaryKey, Tempdate)


            If result Then
                ' Multiplies the base amount by the standard rate rounded to four places,
                ' truncated to two decimals: 100 at 4.12346 uses 4.1235 and gives 412.35.
                tmpForExCrmAmount = CType(sTempBaseAmount, Decimal) * (System.Math.Round(oReadCurrency.STANDARD_RATE, 4))

                'This will truncate ExCrmAmount to 2 precisions
                tmpForExCrmAmount = System.Math.Truncate(tmpForExCrmAmount * 100) / 100

                Dim BaseCrmAmountTemp As Decimal

                ' With no currency id, the standard rate replaces the parsed one, and
                ' tmpBaseCrmAmount is recomputed with the unrounded standard rate, so the equality
                ' test below compares against that figure.
                If CurrencyID = "0" Then
                    sTempBaseSign = Me.mBaseCurrencyName
                    sTempForeignSign = Me.mBaseCurrencyName
                    BaseCrmAmountTemp = CDec(sTempForeignAmount) * CDec(sTempBaseAmount)
                    BaseCrmAmountTemp = System.Math.Truncate(BaseCrmAmountTemp * 100) / 100
                    tmpBaseCrmAmount = CType(sTempBaseAmount, Decimal) * oReadCurrency.STANDARD_RATE
                    tmpBaseCrmAmount = System.Math.Truncate(tmpBaseCrmAmount * 100) / 100
                    If dConvRate <> oReadCurrency.STANDARD_RATE Then
                        dConvRate = oReadCurrency.STANDARD_RATE
                        dConvRate = Decimal.Parse(dConvRate.ToString("0.00####"))
                    End If
                End If

                If HaveNegativeSign = True Then
                    If CurrencyID = "0" Then
                        ' The "=" is printed only when the foreign amount and the computed base
                        ' amount differ after rounding to two places; equal values give the
                        ' shorter form without it.
                        If System.Math.Round(Decimal.Parse(sTempForeignAmount), 2) <> System.Math.Round((tmpBaseCrmAmount), 2) Then
                            retStr = " @ " & sTempBaseAmount & " " & sTempBaseSign & " " & dConvRate & " =" & " -" & sTempForeignAmount & " " & sTempForeignSign
                        Else
                            retStr = " @ " & sTempBaseAmount & " " & sTempBaseSign & " " & dConvRate & "" & " -" & sTempForeignAmount & " " & sTempForeignSign
                        End If
                        BaseCrmAmountTemp = System.Math.Truncate(BaseCrmAmountTemp * 100) / 100


                    Else
                        ' With an id given, matching reciprocal-rate and standard-rate amounts
                        ' print without "="; otherwise the rate's fraction digits decide the
                        ' leading amount.
                        If (tmpBaseCrmAmount = tmpForExCrmAmount) Then
                            retStr = " @ " & sTempBaseAmount & " " & sTempBaseSign & " " & dConvRate & "" & " -" & sTempForeignAmount & " " & sTempForeignSign
                        Else
                            'On A/c Credit mode
                            Dim ss As String = ""
                            ' ss ends as the digits after the decimal point of the rate text, such
                            ' as "2500" for 4.2500; with no point it is the whole text.
                            ss = CType(dConvRate, String)
                            If ss.IndexOf(".", 1) > 0 Then
                                ss = ss.Substring(ss.IndexOf(".", 1) + 1)
                            Else
                                ss = ss.Substring(0)
                            End If


                            ' Substring(2, 2) reads the third and fourth fraction digits, so ss
                            ' needs at least four characters. "00" there, with a rate other than
                            ' 1, prints the whole-number part of tmpBaseCrmAmount instead of the
                            ' parsed base amount.
                            If ss.Substring(2, 2) = "00" And Not dConvRate = 1 Then
                                retStr = " @ " & System.Math.Truncate(tmpBaseCrmAmount) & sTempBaseSign & " " & dConvRate & " =" & " -" & sTempForeignAmount & " " & sTempForeignSign
                            Else
                                retStr = " @ " & sTempBaseAmount & sTempBaseSign & " " & dConvRate & " = " & " -" & sTempForeignAmount & " " & sTempForeignSign
                            End If
                        End If

                    End If


                Else
                    ' Makes the same choices as the negative branch, without the '-' before the
                    ' foreign amount; here the equal case with an id given keeps the "=".
                    If CurrencyID = "0" Then
                        If System.Math.Round(Decimal.Parse(sTempForeignAmount), 2) <> System.Math.Round((tmpBaseCrmAmount), 2) Then
                            retStr = " @ " & sTempBaseAmount & " " & sTempBaseSign & " " & dConvRate & " =" & " " & sTempForeignAmount & " " & sTempForeignSign
                        Else
                            retStr = " @ " & sTempBaseAmount & " " & sTempBaseSign & " " & dConvRate & " " & sTempForeignAmount & " " & sTempForeignSign
                        End If
                        BaseCrmAmountTemp = System.Math.Truncate(BaseCrmAmountTemp * 100) / 100


                    Else
                        If (tmpBaseCrmAmount = tmpForExCrmAmount) Then
                            retStr = " @ " & sTempBaseAmount & " " & sTempBaseSign & " " & dConvRate & " =" & " " & sTempForeignAmount & " " & sTempForeignSign
                        Else
                            Dim ss As String
                            ss = CType(dConvRate, String)
                            If ss.IndexOf(".", 1) > 0 Then
                                ss = ss.Substring(ss.IndexOf(".", 1) + 1)
                            Else
                                ss = ss.Substring(0)
                            End If

                            If ss.Substring(2, 2) = "00" And Not dConvRate = 1 Then
                                retStr = " @ " & System.Math.Truncate(tmpBaseCrmAmount) & sTempBaseSign & " " & dConvRate & " =" & " " & sTempForeignAmount & " " & sTempForeignSign
                            Else
                                retStr = " @ " & sTempBaseAmount & sTempBaseSign & " " & dConvRate & " = " & " " & sTempForeignAmount & " " & sTempForeignSign
                            End If
                        End If

                    End If
                End If
            End If

        ElseIf sBaseAmount.Length = 0 And sForeignAmount.Length <> 0 Then
            ' In this branch only the foreign amount is present, so the rate comes from
            ' GetCurrencyExchangeRate for the stored date and type.
            sTempBaseSign = Me.mBaseCurrencyName
            sTempBaseAmount = Me.mBaseCurrencyAmount.ToString
            sTempForeignSign = Me.mBaseCurrencyName
            sTempForeignAmount = Me.mForeignCurrencyAmount.ToString
            dConvRate = Me.mConvertionRate
            Dim exchangeRateText As String
            exchangeRateText = GetCurrencyExchangeRate(Me.dtExchangeDate, Me.ExchangeType)
            If exchangeRateText Is Nothing Then
                'if there is no conversion rate for a given currency no warning prompt
                Return retStr

            End If

            dConvRate = CType(exchangeRateText, Decimal)
            ' The rate is rounded to five decimals before multiplying, so foreign 25 at rate 4
            ' gives " @ 4.00 100.00 <name>".
            sTempBaseAmount = (Decimal.Parse(sTempForeignAmount) * Decimal.Parse(dConvRate.ToString("0.00###"))).ToString
            retStr = " @ " & dConvRate.ToString("0.00###") & " " & sTempBaseAmount & " " & sTempForeignSign
        End If
        Return retStr

    End Function

#Region " Declarations "
    Dim sForeignAmount As String
    Dim sForeignSign As String
    Dim sBaseAmount As String
    Dim sBaseSign As String
    Dim sAtTheRate As String
#End Region

    ''' <summary>
    ''' Each call rebuilds the regex and re-parses sInput, overwriting the amounts, names and rate.
    ''' On success it divides the base amount by the rate, so a zero rate throws
    ''' DivideByZeroException.
    ''' </summary>
    Public Function Validate() As Boolean
        Dim Result As Boolean = False
        Dim mPattern As String

        mPattern = Me.GetPattern
        Dim mRegEx As New Regex(mPattern)
        Dim mMatch As Match = mRegEx.Match(sInput)

        If mMatch.Success = True Then
            GetData(mMatch)
            Result = IsValid()
        End If
        Validate = Result
        ValidData = Result
        If Result = False Then
            Return Result
        End If
        dBaseAmount = BaseCurrencyAmount / mConvertionRate
        Return Result
    End Function

    ''' <summary>
    ''' Returns empty when the foreign amount is 0; otherwise it gives the amount and name, such as
    ''' "-25 EUR" when HaveNegativeSign is set.
    ''' </summary>
    Private Function GetForexAmountString() As String
        Dim mTemps As New StringBuilder

        If mForeignCurrencyAmount <> 0 Then
            If Me.HaveNegativeSign Then
                mTemps.Append("-" & Me.ForeignCurrencyAmount.ToString)
            Else
                mTemps.Append(Me.ForeignCurrencyAmount.ToString)
            End If

            mTemps.Append(" " & ForExCurrencyName)
            GetForexAmountString = mTemps.ToString
        Else
            GetForexAmountString = ""
        End If
    End Function
    ''' <summary>
    ''' The sign comes from HaveNegativeSign alone, so 100 prints as "-100" when the flag is set.
    ''' </summary>
    Private Function GetAmountString() As String
        If Me.HaveNegativeSign Then
            Return "-" & BaseCurrencyAmount.ToString
        Else
            Return BaseCurrencyAmount.ToString
        End If

    End Function
    ''' <summary>
    ''' Fails only when sAtTheRate is Nothing; a zero rate still passes and only sets
    ''' OnlyBaseAmount.
    ''' </summary>
    Private Function IsValid() As Boolean
        If IsNothing(sAtTheRate) = True Then
            IsValid = False
            Exit Function
        End If

        If Me.ConvertionRate = 0 Then
            'a default exchange rate has to be selected with only currency-symbol as input
            Me.OnlyBaseAmount = True
        End If

        Return True

    End Function
    ''' <summary>
    ''' Maps the match to fields: Value1 and Symbol1 give the base amount and name, Value2 and
    ''' Symbol2 the foreign amount and name, and Value4 and Symbol4 act as fallback names. The names
    ''' are then normalized and the rate fetched for the stored date.
    ''' </summary>
    Private Function GetData(ByVal MyMatch As Match) As Boolean
        Dim mCapture As Capture
        Dim sTempBaseAmount As String, sTempBaseSign As String
        Dim sTempForeignAmount As String, sTempForeignSign As String
        Dim dBaseAddition As String, dForeignAddition As String
        Dim Sign As String
        Dim Amount As String
        Dim dConvRate As Decimal

        'For sTempBaseAmount
        sTempBaseAmount = "0"
        sBaseSign = ""
        mCapture = MyMatch.Groups("Value1").Captures(0)
        sTempBaseAmount = mCapture.Value.Replace(" ", "")
        Sign = ""
        Sign = MyMatch.Groups("Symbol1").Value

        ' An '=' marker both adds "=" to the base name and switches the amounts to negative
        ' output.
        If MyMatch.Groups("Equals").Success = True Then
            dBaseAddition = "="
            Me.HaveNegativeSign = True

        End If

        Amount = ""
        If MyMatch.Groups("Value4").Success = True Then
            mCapture = MyMatch.Groups("Value4").Captures(0)
            Amount = mCapture.Value.Replace(" ", "")
        End If

        sTempBaseSign = Sign & dBaseAddition
        ' A one-character combined sign, such as a lone "=" with no Symbol1, is replaced by the
        ' Value4 capture text, so "=" with Value4 "5" makes the base name "5".
        If (Sign & dBaseAddition).Length = 1 Then
            sTempBaseSign = Amount
        End If

        If sTempBaseAmount = "0" Then
            sTempBaseAmount = "0"
        End If


        'For sTempForeignAmount
        sTempForeignAmount = "0"
        sForeignSign = ""
        mCapture = MyMatch.Groups("Value2").Captures(0)
        sTempForeignAmount = mCapture.Value.Replace(" ", "")
        Sign = ""
        Sign = MyMatch.Groups("Symbol2").Value

        If MyMatch.Groups("Slash").Success = True Then
            dForeignAddition = "/"
        End If

        Amount = ""
        If MyMatch.Groups("Symbol4").Success = True Then
            Amount = MyMatch.Groups("Symbol4").Value
        End If

        sTempForeignSign = Sign & dForeignAddition

        ' The foreign side works the same way: a lone "/" or a one-character Symbol2 gives way to
        ' Symbol4, so Symbol2 "$" with Symbol4 "EUR" yields "EUR".
        If (Sign & dForeignAddition).Length = 1 Then
            sTempForeignSign = Amount
        End If

        If sTempForeignAmount = "0" Then
            sTempForeignAmount = "0"
        End If

        ' A leading '-' or '+' on a name moves onto its amount only when neither amount text is
        ' "0".
        If (sTempBaseAmount <> "0" And sTempForeignAmount <> "0") Then
            decideSigns(sTempBaseAmount, sTempBaseSign, sTempForeignAmount, sTempForeignSign)
        End If
        ' Amounts go through Double and are cut to two decimals, so "12.349" becomes 12.34. CDbl
        ' throws InvalidCastException on an empty capture.
        Me.mBaseCurrencyAmount = System.Math.Truncate(CDbl(sTempBaseAmount) * 100) / 100
        Me.BaseCurrencyAmount = System.Math.Truncate(CDbl(sTempBaseAmount) * 100) / 100
        Me.mBaseCurrencyAmount = Me.BaseCurrencyAmount

        Me.mBaseCurrencyName = sTempBaseSign

        Me.mForeignCurrencyAmount = System.Math.Truncate(CDbl(sTempForeignAmount) * 100) / 100

        Me.ForeignCurrencyAmount = System.Math.Truncate(CDbl(sTempForeignAmount) * 100) / 100

        Me.mForeignCurrencyAmount = Me.ForeignCurrencyAmount

        Me.mForExCurrencyName = sTempForeignSign

        ' Normalizes both names through tblCurrency so the rate lookup can match the base name.
        GetCurrencyExchangeSign()

        ' The rate belongs to the base currency name. It is then rounded to five decimals, so
        ' 4.1234567 becomes 4.12346.
        dConvRate = GetCurrencyExchangeRate(Me.dtExchangeDate, Me.ExchangeType)
        Me.mConvertionRate = dConvRate
        Me.mConvertionRate = Decimal.Parse(Me.mConvertionRate.ToString("0.00###"))
        ' Restores the foreign name as parsed, undoing the normalization for that name only; the
        ' base name stays canonical.
        Me.mForExCurrencyName = sTempForeignSign
    End Function
#Region "IDisposable Support"
    ''' <summary>
    ''' Disposes the cached currency table once; later calls only set the flag again.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Me.disposedValue = False Then
            If disposing Then
                ' Insert code to free managed resources. 
            End If
            ' Insert code to free unmanaged resources.
            'refer: http://support.microsoft.com/?kbid=312116
            If dtCurrency IsNot Nothing Then
                dtCurrency.Dispose()
                dtCurrency = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    Private Function GetAllCurrency() As DataTable
        Return GetDataTable("SELECT * FROM tblCurrency ORDER BY SortOrder ASC")
    End Function

    ''' <summary>
    ''' Puts the currency names typed as signs into the currency list's own names: a name or name
    ''' variation of a currency in tblCurrency (e.g. "$" for "USD") becomes that currency's name.
    ''' </summary>
    Private Sub GetCurrencyExchangeSign()
        mBaseCurrencyName = CurrencyNameOf(mBaseCurrencyName)
        mForExCurrencyName = CurrencyNameOf(mForExCurrencyName)
    End Sub

    ''' <summary>The name of the currency whose name or name variation sign is (sign itself when none).</summary>
    Private Function CurrencyNameOf(ByVal sign As String) As String
        ' Empty or Nothing names return unchanged without loading the table. Matches ignore case
        ' under Option Compare Text, and the row with the lowest SortOrder wins.
        If String.IsNullOrEmpty(sign) Then Return sign
        If dtCurrency Is Nothing Then dtCurrency = GetAllCurrency()
        For Each row As DataRow In dtCurrency.Rows
            If sign = row("Currency_Name").ToString OrElse sign = row("Currency_NameVariation").ToString Then Return row("Currency_Name").ToString
        Next
        Return sign
    End Function

    ''' <summary>
    ''' A sign typed before a currency name ("-USD 100") belongs to the amount: it is taken off the
    ''' name and put on the amount ("-" negates it, "+" leaves it).
    ''' </summary>
    Private Sub decideSigns(ByRef baseAmount As String, ByRef baseSign As String, ByRef foreignAmount As String, ByRef foreignSign As String)
        MoveSign(baseAmount, baseSign)
        MoveSign(foreignAmount, foreignSign)
    End Sub

    Private Sub MoveSign(ByRef amount As String, ByRef sign As String)
        ' "100" with "-USD" gives "-100" and "USD", and "-5" with "-EUR" gives "5"; "+GBP" only
        ' drops the '+'.
        If String.IsNullOrEmpty(sign) OrElse (sign(0) <> "-"c AndAlso sign(0) <> "+"c) Then Return
        If sign(0) = "-"c Then amount = If(amount.StartsWith("-"), amount.Substring(1), "-" & amount)
        sign = sign.Substring(1)
    End Sub
    'This function will become obsolete now rather than connecting to database it will use currency.incubation class
    'and forex conversions.incubation class
    Private Function GetCurrencyExchangeRateOLD(ByVal dtExchageDate As DateTime, ByVal type As eTypeOfCurrencyRate) As DataTable
        Dim sql As String
        sql = "SELECT * FROM tblCurrencyExchangeRate WHERE Exchange_Date = '" & dtExchageDate & "' AND OFC_ID=" & objclsUser.GetobjOfficial.OfficeID & _
              " AND Type_Of_Rate=" & CType(type, Integer)
        Return GetDataTable(sql)
    End Function
    ''' <summary>
    ''' Finds the first row of the date's rate table whose name or variation equals the base
    ''' currency name, then asks for that currency's rate on the same date.
    ''' </summary>
    Private Function GetCurrencyExchangeRate(ByVal dtExchageDate As DateTime, ByVal type As eTypeOfCurrencyRate) As Decimal
        Dim sCurrencyId As String
        Dim dConvRate As Decimal
        Dim dtTemp As DataTable

        dtTemp = objclsUser.GetCurrentExchangeRate(dtExchageDate)
        ''get a currency name from the currency name or variations

        For Each drTemp As DataRow In dtTemp.Rows
            ' Or evaluates both comparisons, and under Option Compare Text they ignore case.
            If mBaseCurrencyName = drTemp.Item("Currency_Name").ToString Or mBaseCurrencyName = drTemp.Item("Currency_NameVariation").ToString Then
                ' The id passes through Decimal to text, so 5 becomes "5", before the Integer
                ' conversion below.
                sCurrencyId = CStr(CType(drTemp.Item("Currency_ID"), Decimal))
                Exit For
            End If
        Next

        dConvRate = objclsUser.GetCurrencyExchangeRate(CType(sCurrencyId, Integer), dtExchageDate)
        If CStr(dConvRate) <> "" Then
            GetCurrencyExchangeRate = dConvRate
        End If
        Return dConvRate
    End Function

End Class
