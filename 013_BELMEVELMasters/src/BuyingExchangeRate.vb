' Wraps one row of buying exchange rate data as a child entity. Typed properties read and write
' that row through the base class's FieldValue and SetFieldValue. The save, validity, view and XML
' hooks the base class defines are overridden here, each handing off to a private helper or back
' to the base.
Imports System
Imports System.Data
Imports BELMEVEL.DAL
Imports UtilityLibrary.Utility

#Region " BuyingExchangeRate Class "

' ClassType : BaseChildEntity

<Serializable()> Public Class BuyingExchangeRate
    Inherits BaseChildEntity
    Implements IBuyingExchangeRate


#Region "GetView  - override for local views"

    ''' <summary>
    ''' Shadows the base View to expose it as the rate-specific view interface; the conversion
    ''' happens implicitly at run time, so a base view of another type would raise
    ''' InvalidCastException here.
    ''' </summary>
    Public Shadows ReadOnly Property View() As IBuyingExchangeRateView Implements IBuyingExchangeRate.View
        Get
            Return MyBase.View
        End Get
    End Property

#End Region

#Region "Constructors   -   generated   -   handled"

    ''' <summary>
    ''' Wraps a row already loaded into the view; the other constructor is for entities not yet
    ''' stored.
    ''' </summary>
    Sub New(ByVal _view As BuyingExchangeRateView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    ' use this for creating new entities
    Sub New(ByVal _view As BuyingExchangeRateView)
        MyBase.New(_view)

    End Sub

#End Region

#Region "Public Properties"

    Public Property ExchangeDate() As DateTime Implements IBuyingExchangeRate.ExchangeDate
        Get
            Return CDate(Me.FieldValue("ExchangeDate"))
        End Get
        Set(ByVal Value As DateTime)
            Me.SetFieldValue("ExchangeDate", Value)
        End Set
    End Property

    Public Property Rate() As Decimal Implements IBuyingExchangeRate.Rate
        Get
            ' The Rate property is stored in the MultiplyRate column, not in a column named Rate;
            ' CDec throws InvalidCastException if the field holds DBNull.
            Return CDec(Me.FieldValue("MultiplyRate"))
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue("MultiplyRate", Value)
        End Set
    End Property

    Public Property CurrencyString() As String Implements IBuyingExchangeRate.CurrencyString
        Get
            Return CStr(Me.FieldValue("CurrencyString"))
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue("CurrencyString", Value)
        End Set
    End Property


#End Region

#Region "Public Functions"

#Region "Save"

    Public Overrides Sub Save(ByVal OwnerID As Integer)

#Region "before save code - user added"

#End Region

        InternalSave(OwnerID)

    End Sub


#End Region

    ''' <summary>
    ''' Validity is delegated to InternalIsValid, which returns True for any entity.
    ''' </summary>
    Public Overrides Function IsValid() As Boolean
        Return InternalIsValid()

    End Function

#End Region

#Region "Private Functions"

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

        ' Always returns true since failure generates an exception
        Return True

    End Function

    Private Function InternalIsValid() As Boolean

        Return True
    End Function

#End Region

#Region "Protected Functions"

    Protected Overrides Function GetView() As IBaseView
        Return m_view

    End Function

#End Region


#Region "GetXML Code Generator overrides"


    Public Overrides Function GetXML() As String

#Region "before getXML code - user added"


#End Region

        ' GetXML
        Return MyBase.GetXML()

    End Function

#End Region


End Class

#End Region
