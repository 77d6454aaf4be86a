''' <summary>
''' A currency of the company (tblCurrency row): its name (Currency_Name), symbol
''' (Currency_NameVariation), formal name (sCurrencyName), how amounts in it are written, and its
''' standard, selling and buying rates.
''' </summary>
<Serializable()> _
Public Class Currency
    Inherits BaseMasterEntity
    Implements ICurrency

    ''' <summary>
    ''' Wraps a row the view has already loaded, as CurrencyView.GetEntityFromDataRow does.
    ''' </summary>
    Public Sub New(ByVal _view As CurrencyView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    ''' <summary>
    ''' A currency that is not yet stored and belongs to the given view; CurrencyView.CreateCurrency
    ''' builds currencies this way.
    ''' </summary>
    Public Sub New(ByVal _view As CurrencyView)
        MyBase.New(_view)
    End Sub

    ''' <summary>A new currency of the company's currency list.</summary>
    Public Sub New()
        ' Makes its own CurrencyView, so a caller needs no view to start a currency for
        ' tblCurrency.
        MyBase.New(New CurrencyView())
    End Sub

    Public ReadOnly Property View() As ICurrencyView Implements ICurrency.View
        Get
            Return TryCast(m_view, ICurrencyView)
        End Get
    End Property

    ''' <summary>
    ''' Each getter reads its column through GetColumnValue, whose second argument is the fallback.
    ''' A currency with no name therefore reads as empty text rather than Nothing.
    ''' </summary>
    Public Overrides Property Name() As String
        Get
            Return CStr(GetColumnValue("Currency_Name", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("Currency_Name", value)
        End Set
    End Property

    Public Property Symbol() As String Implements ICurrency.Symbol
        Get
            Return CStr(GetColumnValue("Currency_NameVariation", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("Currency_NameVariation", value)
        End Set
    End Property

    Public Property FormalName() As String Implements ICurrency.FormalName
        Get
            Return CStr(GetColumnValue("sCurrencyName", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("sCurrencyName", value)
        End Set
    End Property

    ''' <summary>
    ''' When the column holds no value, the currency reads as 2 decimal places.
    ''' </summary>
    Public Property DecimalPlaces() As Integer Implements ICurrency.DecimalPlaces
        Get
            Return CInt(GetColumnValue("DecimalPlaces", 2))
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("DecimalPlaces", value)
        End Set
    End Property

    ''' <summary>
    ''' This is kept apart from DecimalPlaces and falls back to 2 on its own.
    ''' </summary>
    Public Property DecimalPlacesForPrintingInWords() As Integer Implements ICurrency.DecimalPlacesForPrintingInWords
        Get
            Return CInt(GetColumnValue("DecimalPlacesForPrintingInWords", 2))
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("DecimalPlacesForPrintingInWords", value)
        End Set
    End Property

    Public Property InMillions() As Boolean Implements ICurrency.InMillions
        Get
            Return CBool(GetColumnValue("InMillions", False))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue("InMillions", value)
        End Set
    End Property

    Public Property IsSuffix() As Boolean Implements ICurrency.IsSuffix
        Get
            Return CBool(GetColumnValue("IsSuffix", False))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue("IsSuffix", value)
        End Set
    End Property

    Public Property HasSpace() As Boolean Implements ICurrency.HasSpace
        Get
            Return CBool(GetColumnValue("HasSpace", False))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue("HasSpace", value)
        End Set
    End Property

    ''' <summary>
    ''' When unset, the decimal symbol falls back to a period.
    ''' </summary>
    Public Property DecimalSymbol() As String Implements ICurrency.DecimalSymbol
        Get
            Return CStr(GetColumnValue("DecimalSymbol", "."))
        End Get
        Set(ByVal value As String)
            SetColumnValue("DecimalSymbol", value)
        End Set
    End Property

    ''' <summary>
    ''' Re-exposes the base RemoteID as read-only so that it also serves ICurrency.RemoteID.
    ''' </summary>
    Public Overloads ReadOnly Property RemoteID() As String Implements ICurrency.RemoteID
        Get
            Return MyBase.RemoteID
        End Get
    End Property

    ''' <summary>Saves a copy of the currency under newName with formalName.</summary>
    Public Overloads Sub SaveAs(ByVal newName As String, ByVal formalName As String) Implements ICurrency.SaveAs
        ' The old key is recorded before both names are set. Save's name check then applies to
        ' newName, so an empty or blank newName makes Save throw and nothing is written.
        CreateOldPrimaryKey()
        Me.FormalName = formalName
        Name = newName
        Save()
    End Sub

    ''' <summary>A currency needs a name.</summary>
    Public Overrides Function IsValid() As Boolean
        ' A name of only spaces counts as no name: "  " trims to "" and fails.
        Return Name.Trim <> ""
    End Function

    ''' <summary>Writes the currency to the company (a new one gets its key).</summary>
    Public Overrides Sub Save()
        ' The check runs before anything is written. SortOrder is filled with 0 only when the row
        ' holds no value, because CurrencyRateService orders the currency list by that column.
        If Not IsValid() Then Throw New ApplicationException("The currency needs a name.")
        If GetColumnValue("SortOrder") Is Nothing Then SetColumnValue("SortOrder", 0)
        ' Writing goes through the owning view, which is the same m_view that GetView returns.
        m_view.UpdateBaseView(Me)
    End Sub

    Protected Overrides Function GetView() As IBaseView
        Return m_view
    End Function

#Region " Exchange rates "
    ''' <summary>
    ''' Rate views are built on first read and are not serialized. After deserialization they are
    ''' Nothing, and the getters below rebuild them.
    ''' </summary>
    <NonSerialized()> Private m_standardRate As StandardExchangeRateView
    <NonSerialized()> Private m_sellingRate As SellingExchangeRateView
    <NonSerialized()> Private m_buyingRate As BuyingExchangeRateView

    ''' <summary>
    ''' Each rate getter creates its view once, with this currency as owner, and reuses it
    ''' afterwards.
    ''' </summary>
    Public ReadOnly Property CurrencyStandardRate() As IStandardExchangeRateView Implements ICurrency.CurrencyStandardRate
        Get
            If m_standardRate Is Nothing Then m_standardRate = New StandardExchangeRateView(Me)
            Return m_standardRate
        End Get
    End Property

    Public ReadOnly Property CurrencySellingRate() As ISellingExchangeRateView Implements ICurrency.CurrencySellingRate
        Get
            If m_sellingRate Is Nothing Then m_sellingRate = New SellingExchangeRateView(Me)
            Return m_sellingRate
        End Get
    End Property

    Public ReadOnly Property CurrencyBuyingRate() As IBuyingExchangeRateView Implements ICurrency.CurrencyBuyingRate
        Get
            If m_buyingRate Is Nothing Then m_buyingRate = New BuyingExchangeRateView(Me)
            Return m_buyingRate
        End Get
    End Property

    ''' <summary>
    ''' The new row belongs to the cached view that CurrencyStandardRate returns. The cast holds
    ''' because that property only ever stores a StandardExchangeRateView; the selling and buying
    ''' methods follow the same pattern.
    ''' </summary>
    Public Function CreateStandardExchangeRateRow() As IStandardExchangeRate Implements ICurrency.CreateStandardExchangeRateRow
        Return New StandardExchangeRate(CType(CurrencyStandardRate, StandardExchangeRateView))
    End Function

    Public Function CreateSellingExchangeRateRow() As ISellingExchangeRate Implements ICurrency.CreateSellingExchangeRateRow
        Return New SellingExchangeRate(CType(CurrencySellingRate, SellingExchangeRateView))
    End Function

    Public Function CreateBuyingExchangeRateRow() As IBuyingExchangeRate Implements ICurrency.CreateBuyingExchangeRateRow
        Return New BuyingExchangeRate(CType(CurrencyBuyingRate, BuyingExchangeRateView))
    End Function
#End Region
End Class
