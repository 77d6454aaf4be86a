' Parses a short currency text such as "$100EUR" with a regular expression, turns it into amounts
' and currency names, and formats a one-line conversion string from them. A constructor stores the
' text and either a currency id or a base name, and maps names to their tblCurrency spelling.
' Reading ConversionString runs Validate, which rematches the text and lets GetData fill the
' parsed string fields; on success Validate converts those fields to Decimal, and
' GetConversionString formats them. Each read of ConversionString re-parses and overwrites that
' state, and the tblCurrency rows stay cached in dtCurrency until Dispose.
Option Compare Text
Option Explicit On

Imports System.Text.RegularExpressions
<Serializable()> _
Public Class ConversionCurrencyParser
    Implements IDisposable
    ''' <summary>
    ''' GetPattern joins these five pieces in the order Slash, Symbol1, Value1, Symbol2, Value2 with
    ''' nothing between them, so spaces are never matched. "$100EUR" gives Symbol1 "$", Value1 "100"
    ''' and Symbol2 "EUR". "USD 100" stops at the space, with Symbol1 "USD" and an empty Value1.
    ''' </summary>
    Private Const _Slash As String = "(?<Slash>\/)?"
    ''' <summary>
    ''' A symbol is an optional '-' or '+' followed by letters, '$', '£', '¥', '¢' or dots; that
    ''' leading sign is what MoveSign strips off a name.
    ''' </summary>
    Private Const _Symbol1 As String = "(?<Symbol1>[-+]?[A-Za-z\$\£\¥\¢\.]+)?"
    Private Const _Symbol2 As String = "(?<Symbol2>[-+]?[A-Za-z\$\£\¥\¢\.]+)?"
    ''' <summary>
    ''' Value1 can match the empty string and the group itself is not optional, so after any
    ''' successful match Groups("Value1").Captures(0) exists. Accepted forms include "12", "-3.5"
    ''' and ".75".
    ''' </summary>
    Private Const _Value1 As String = "(?<Value1>([-+]?(\d+)?(\.\d+)?)|(\.\d+))"
    Private Const _Value2 As String = "(?<Value2>([-+]?(\d+)?(\.\d+)?)|(\.\d+))"
    ''' <summary>
    ''' Holds the tblCurrency rows, loaded on the first CurrencyNameOf lookup of a non-empty name
    ''' and disposed in Dispose.
    ''' </summary>
    Private dtCurrency As DataTable
#Region " Declarations "
    Dim sInput As String
    ''' <summary>
    ''' Holds the decimal text of the constructor's Integer id. GetCurrencyExchangeRate reads it
    ''' back with Val, and 0 there means the currency is looked up by foreign name.
    ''' </summary>
    Private CurrencyID As String
    Private BaseConvAmount As Decimal
    Private ForExConvAmount As Decimal
    ''' <summary>
    ''' Holds the result of the latest Validate call.
    ''' </summary>
    Private ValidData As Boolean
#End Region

    Private Function GetPattern() As String
        Return _Slash & _Symbol1 & _Value1 & _Symbol2 & _Value2
    End Function

    ''' <summary>
    ''' Id-based constructor: it passes vbNullString as the base name, so the tblCurrency lookup
    ''' skips it, and GetCurrencyExchangeRate uses a non-zero id directly.
    ''' </summary>
    Public Sub New(ByVal ConversionString As String, ByVal CurrencyID As Integer)
        Me.NewX(ConversionString, CurrencyID, vbNullString)
    End Sub
    ''' <summary>
    ''' Name-based constructor: id 0 makes GetCurrencyExchangeRate search today's rates by the
    ''' foreign name.
    ''' </summary>
    Public Sub New(ByVal Str As String, ByVal CurrencyName As String)
        MyBase.New()
        NewX(Str, 0, CurrencyName)
    End Sub

    ''' <summary>
    ''' Public, so an instance can be pointed at new text. It resets only the input, id and base
    ''' name, and parsed fields keep their values until the next Validate. The name lookup runs
    ''' here, before any foreign name has been parsed.
    ''' </summary>
    Public Sub NewX(ByVal Str As String, ByVal CurrID As Integer, ByVal CurrencyName As String)
        sInput = Str
        Me.CurrencyID = CStr(CurrID)
        mBaseCurrencyName = CurrencyName
        GetCurrencyExchangeSign()
    End Sub

    Private mBaseCurrencyName As String
    Private mForExCurrencyName As String
    Private mConvertionRate As Decimal
    Private mForExCurrency As ICurrency
    Private mBaseCurrency As ICurrency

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
    ''' Each read re-runs Validate, so the parsed fields are refreshed from sInput every time; the
    ''' result is Nothing when validation fails.
    ''' </summary>
    Public ReadOnly Property ConversionString() As String
        Get
            If Validate() Then
                Return GetConversionString()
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

    ''' <summary>
    ''' Builds the text from the fields Validate set. With BaseConvAmount 300 and ForExConvAmount
    ''' 100 the ratio is 3, giving "100 &lt;base&gt; = 3 &lt;foreign&gt; @ &lt;rate&gt;". Both
    ''' branches divide by ForExConvAmount, so a zero foreign amount throws DivideByZeroException.
    ''' </summary>
    Private Function GetConversionString() As String

        Dim sTempForeignSign As String
        Dim sTempForeignAmount As String
        Dim sTempBaseSign As String
        Dim sTempBaseAmount As String
        Dim dConvRate As Decimal
        Dim retstr As String

        Dim exchangeRateText As String
        If sBaseAmount.Length <> 0 Then
            sTempBaseSign = Me.mBaseCurrencyName
            sTempBaseAmount = CStr(Me.ForExConvAmount)
            sTempForeignSign = Me.mForExCurrencyName
            sTempForeignAmount = CStr(Me.BaseConvAmount / Me.ForExConvAmount)
            dConvRate = Me.mConvertionRate
            ' Prints the base amount and name, the ratio, the foreign name and the rate.
            retstr = sTempBaseAmount & " " & sTempBaseSign & " = " & sTempForeignAmount & " " & sTempForeignSign & " @ " & Me.mConvertionRate
        ElseIf sBaseAmount.Length = 0 Then
            sTempBaseSign = Me.mBaseCurrencyName
            sTempBaseAmount = CStr(Me.ForExConvAmount)
            sTempForeignSign = Me.mForExCurrencyName
            sTempForeignAmount = CStr(Me.BaseConvAmount / Me.ForExConvAmount)
            dConvRate = Me.mConvertionRate
            ' Second branch: it fetches today's rate for the foreign currency and divides the
            ' foreign amount by it, so 100 at rate 4 gives 25. A zero rate makes that division
            ' throw.
            exchangeRateText = CStr(GetCurrencyExchangeRate())
            If exchangeRateText Is Nothing Then
                Return retstr
            End If

            dConvRate = CType(exchangeRateText, Decimal)
            sTempForeignAmount = (CType(sTempBaseAmount, Decimal) / dConvRate).ToString
            ' The leading value here is mConvertionRate, not an amount, and the base name appears
            ' twice, once through sTempBaseSign.
            retstr = Me.mConvertionRate & " " & sTempBaseSign & " " & Me.mBaseCurrencyName & " = " & sTempForeignAmount & " " & sTempForeignSign & " @ " & Me.mConvertionRate
        End If
        Return retstr

    End Function

#Region " Declarations "
    Dim sForeignAmount As String
    Dim sForeignSign As String
    Dim sBaseAmount As String
    Dim sBaseSign As String
    Dim sAtTheRate As String
#End Region

    ''' <summary>
    ''' Public and repeatable, and a new Regex is built on each call. Every piece of the pattern can
    ''' match empty, so Match succeeds on any non-null input and the real test is left to IsValid.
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
            Exit Function
        End If
        ' The name stored here is the raw parsed sign. The tblCurrency lookup ran only in NewX, so
        ' this name is not mapped to its canonical spelling.
        ForExCurrencyName = sForeignSign
        ' CDec throws InvalidCastException when a capture is empty or only a sign, for example ""
        ' or "-".
        BaseConvAmount = CDec(sBaseAmount)
        ForExConvAmount = CDec(sForeignAmount)
    End Function

#Region " IsValid "
    ''' <summary>
    ''' Passes only when sAtTheRate has been assigned; a Nothing value fails validation.
    ''' </summary>
    Private Function IsValid() As Boolean

        If IsNothing(sAtTheRate) = True Then
            IsValid = False
            Exit Function
        End If

        Return True

    End Function
#End Region

#Region " GetData "
    ''' <summary>
    ''' Splits a match into the string fields Validate converts. Value1 becomes the foreign amount
    ''' and Symbol1 the foreign name. Symbol2 takes over as the name when Symbol1 plus the slash
    ''' marker is exactly one character: "$100EUR" gives amount "100" and name "EUR", while
    ''' "/USD100" keeps "USD/".
    ''' </summary>
    Private Function GetData(ByVal MyMatch As Match) As Boolean

        Dim mCapture As Capture
        Dim sTempBaseAmount As String, sTempBaseSign As String
        Dim sTempForeignAmount As String, sTempForeignSign As String
        Dim dBaseAddition As String, dForeignAddition As String
        Dim Sign As String
        Dim Amount As String


        'For sTempBaseAmount
        sTempBaseAmount = "0"
        sBaseSign = ""
        Sign = ""

        Amount = ""

        sTempBaseSign = Sign & dBaseAddition
        If (Sign & dBaseAddition).Length = 1 Then
            sTempBaseSign = Amount
        End If


        'For sTempForeignAmount
        sTempForeignAmount = "0"
        sForeignSign = ""
        mCapture = MyMatch.Groups("Value1").Captures(0)
        sTempForeignAmount = mCapture.Value.Replace(" ", "")
        Sign = ""
        Sign = MyMatch.Groups("Symbol1").Value

        If MyMatch.Groups("Slash").Success = True Then
            dForeignAddition = "/"
        End If

        Amount = ""
        If MyMatch.Groups("Symbol2").Success = True Then
            Amount = MyMatch.Groups("Symbol2").Value
        End If

        sTempForeignSign = Sign & dForeignAddition

        If (Sign & dForeignAddition).Length = 1 Then
            sTempForeignSign = Amount
        End If

        If sTempForeignAmount = "0" Then
            sTempForeignAmount = "0"
        End If

        ' Signs are moved onto the amounts only when neither amount text is "0".
        If (sTempBaseAmount <> "0" And sTempForeignAmount <> "0") Then
            decideSigns(sTempBaseAmount, sTempBaseSign, sTempForeignAmount, sTempForeignSign)
        End If

        sBaseAmount = sTempBaseAmount
        sForeignAmount = sTempForeignAmount
        sForeignSign = sTempForeignSign

    End Function
#End Region


#Region "IDisposable Support"
    Private disposedValue As Boolean       ' To detect redundant calls
    ''' <summary>
    ''' Releases the cached currency table once, and disposedValue turns later calls into no-ops.
    ''' Because dtCurrency is set to Nothing, a lookup after Dispose would load the table again.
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

    ''' <summary>
    ''' Rows come back in SortOrder, so when two rows share a name or variation, CurrencyNameOf
    ''' returns the one with the lower SortOrder.
    ''' </summary>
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
        ' Empty or Nothing names come back unchanged without touching the database.
        If String.IsNullOrEmpty(sign) Then Return sign
        If dtCurrency Is Nothing Then dtCurrency = GetAllCurrency()
        For Each row As DataRow In dtCurrency.Rows
            ' Option Compare Text makes this comparison case-insensitive, so "usd" maps to the
            ' row's own spelling.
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
        ' Amount "100" with sign "-USD" becomes "-100" and "USD", and amount "-5" with "-EUR"
        ' becomes "5". "+GBP" only loses the '+', and a sign without a leading '-' or '+' is left
        ' alone.
        If String.IsNullOrEmpty(sign) OrElse (sign(0) <> "-"c AndAlso sign(0) <> "+"c) Then Return
        If sign(0) = "-"c Then amount = If(amount.StartsWith("-"), amount.Substring(1), "-" & amount)
        sign = sign.Substring(1)
    End Sub

    ''' <summary>
    ''' Today's standard rate of the foreign currency: the one of CurrencyID when given, else the one
    ''' named by the foreign sign (0 when it has none).
    ''' </summary>
    Private Function GetCurrencyExchangeRate() As Decimal
        ' Val reads the stored id text. A non-zero id is used as given, while 0 triggers the
        ' search below; if no row matches, the id stays 0 for the final call.
        Dim id As Integer = CInt(Val(CurrencyID))
        If id = 0 Then
            ' The first row whose name or variation equals the foreign name supplies the id, and
            ' under Option Compare Text the comparison ignores case.
            For Each row As DataRow In objclsUser.GetCurrentExchangeRate(Date.Today).Rows
                If mForExCurrencyName = row("Currency_Name").ToString OrElse mForExCurrencyName = row("Currency_NameVariation").ToString Then
                    id = CInt(row("Currency_ID"))
                    Exit For
                End If
            Next
        End If
        Return objclsUser.GetCurrencyExchangeRate(id, Date.Today)
    End Function
End Class
