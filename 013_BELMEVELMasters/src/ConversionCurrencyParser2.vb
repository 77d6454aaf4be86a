' Reads an amount from text for a given foreign currency and formats an "@"-style conversion
' string. The constructor stores the text, the foreign currency name and a suffix flag, and maps
' the name to its tblCurrency spelling. ConversionString calls Validate, which matches the same
' five-piece pattern, lets GetData take the Value1 capture as the foreign amount and re-map the
' names, and on success converts the amount strings to Decimal for GetConversionString. Every read
' of ConversionString repeats this parse.
Option Compare Text
Option Explicit On

Imports System.Text.RegularExpressions
<Serializable()> _
Public Class ConversionCurrencyParser2
    Implements IDisposable
    ''' <summary>
    ''' GetPattern joins these pieces with no separators. Every piece may match empty, so Match
    ''' succeeds on any non-null input, and only Value1 is read here.
    ''' </summary>
    Private Const _Slash As String = "(?<Slash>\/)?"
    Private Const _Symbol1 As String = "(?<Symbol1>[-+]?[A-Za-z\$\£\¥\¢\.]+)?"
    Private Const _Symbol2 As String = "(?<Symbol2>[-+]?[A-Za-z\$\£\¥\¢\.]+)?"
    Private Const _Value1 As String = "(?<Value1>([-+]?(\d+)?(\.\d+)?)|(\.\d+))"
    Private Const _Value2 As String = "(?<Value2>([-+]?(\d+)?(\.\d+)?)|(\.\d+))"
#Region " Declarations "
    Private sInput As String
    Private BaseConvAmount As Decimal
    Private ForExConvAmount As Decimal
    Private ForExIsSuffix As Boolean
    ''' <summary>
    ''' Cache of tblCurrency rows, filled by CurrencyNameOf on the first non-empty name.
    ''' </summary>
    Private dtCurrency As DataTable
    Private BaseCurrencyIsSuffix As Boolean
#End Region

    Private Function GetPattern() As String
        Return _Slash & _Symbol1 & _Value1 & _Symbol2 & _Value2
    End Function

    ''' <summary>
    ''' The name passed in is the foreign currency. The base name starts as Nothing, which
    ''' CurrencyNameOf returns unchanged.
    ''' </summary>
    Public Sub New(ByVal Str As String, ByVal CurrencyName As String, ByVal IsSuffix As Boolean)
        MyBase.New()
        sInput = Str
        Me.ForExIsSuffix = IsSuffix
        mForExCurrencyName = CurrencyName
        GetCurrencyExchangeSign()
    End Sub

    Public ReadOnly Property ConversionString() As String
        Get
            If Validate() Then
                Return GetConversionString()
            Else
                Return Nothing
            End If
        End Get
    End Property

    Private mBaseCurrencyName As String
    Private mForExCurrencyName As String
    Private mConvertionRate As Decimal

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
    ''' There are three outcomes. With a base amount string it prints the amounts and rate, with a
    ''' rate alone it prints " @ &lt;rate&gt;  &lt;amount&gt; &lt;foreign&gt;", and otherwise it
    ''' returns an empty string.
    ''' </summary>
    Private Function GetConversionString() As String

        Dim sTempForeignSign As String
        Dim sTempForeignAmount As String
        Dim sTempBaseSign As String
        Dim sTempBaseAmount As String
        Dim dConvRate As Decimal
        Dim retStr As String
        ' In Visual Basic a Nothing string equals "", so a base amount string that was never
        ' assigned falls through to the rate branch.
        If sBaseAmountStr <> "" Then
            sTempBaseSign = Me.mBaseCurrencyName
            sTempBaseAmount = CStr(Me.ForExConvAmount)
            sTempForeignSign = Me.mForExCurrencyName
            ' Guards the division: when either amount is 0, the text of retBaseAmount is shown
            ' instead. With 300 and 100 the ratio is 3, which at rate 4 prints as " @ 100USD 4 =
            ' 3EUR".
            If BaseConvAmount <> 0 AndAlso ForExConvAmount <> 0 Then
                sTempForeignAmount = CStr(Me.BaseConvAmount / Me.ForExConvAmount)
            Else
                sTempForeignAmount = CStr(retBaseAmount)

            End If
            dConvRate = Me.mConvertionRate

            retStr = " @ " & sTempBaseAmount & sTempBaseSign & " " & dConvRate & " = " & " " & sTempForeignAmount & sTempForeignSign

            'THIS CODE WAS MADE TO GET CONVERSION STRING WHEN THERE IS NO CASE OF $1 FORWARD LEDGER ENTERS
            'HERE WE LOSE FX RATES BUT THROUGH CONVERSION STRING BELOW WE GET ONE IDEA OF THAT
        ElseIf ConvertionRate <> 0 Then
            ' Rate 4, amount 100 and name "EUR" give " @ 4  100 EUR", with two spaces after the
            ' rate.
            retStr = " @ " & Me.mConvertionRate & " " & " " & ForExConvAmount & " " & mForExCurrencyName

        Else
            retStr = ""
        End If
        Return retStr

    End Function

#Region " Declarations "
    Dim sForeignAmountStr As String
    Dim sBaseAmountStr As String
    Dim sAtTheRate As String
    Dim retBaseAmount As Decimal
#End Region

    ''' <summary>
    ''' Each call rebuilds the regex and re-parses sInput, and only a passing IsValid leads to the
    ''' Decimal conversions.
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
        If Result = False Then
            Exit Function
        End If
        BaseConvAmount = CDec(sBaseAmountStr)
        ForExConvAmount = CDec(sForeignAmountStr)
    End Function

#Region " IsValid "
    Private Function IsValid() As Boolean

        ' Validation passes only when sAtTheRate holds a value; Nothing fails it.
        If IsNothing(sAtTheRate) = True Then
            IsValid = False
            Exit Function
        End If

        Return True

    End Function
#End Region

#Region " GetData "
    ''' <summary>
    ''' Value1 always has a capture after a match because the group is not optional, so Captures(0)
    ''' cannot be out of range.
    ''' </summary>
    Private Function GetData(ByVal MyMatch As Match) As Boolean

        Dim mGroup As System.Text.RegularExpressions.Group
        Dim mCapture As Capture

        sForeignAmountStr = "0"

        sForeignAmountStr = "0"
        mGroup = MyMatch.Groups("Value1")
        mCapture = MyMatch.Groups("Value1").Captures(0)
        sForeignAmountStr = mCapture.Value

        ' Re-mapping the names on each parse is harmless, because a canonical name matches its own
        ' row and maps to itself.
        GetCurrencyExchangeSign()

    End Function
#End Region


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
        ' Empty or Nothing names return at once without loading the table. Otherwise the first row
        ' in SortOrder whose name or variation matches, ignoring case under Option Compare Text,
        ' supplies the spelling.
        If String.IsNullOrEmpty(sign) Then Return sign
        If dtCurrency Is Nothing Then dtCurrency = GetDataTable("SELECT * FROM tblCurrency ORDER BY SortOrder ASC")
        For Each row As DataRow In dtCurrency.Rows
            If sign = row("Currency_Name").ToString OrElse sign = row("Currency_NameVariation").ToString Then Return row("Currency_Name").ToString
        Next
        Return sign
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean       ' To detect redundant calls
    ''' <summary>
    ''' Only marks the instance as disposed; disposedValue keeps repeated calls from acting twice.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Me.disposedValue = False Then
            If disposing Then
                ' Insert code to free managed resources. 
            End If
            ' Insert code to free unmanaged resources.
            'refer: http://support.microsoft.com/?kbid=312116

        End If
        Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
