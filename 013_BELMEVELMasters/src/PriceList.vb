' Represents a price list master entity that carries a stock group, a price level and an
' applicable-from date. Its item rows are reached through the PriceListItem view and created with
' CreatePriceListItemsRow. Save and IsValid hand off to the private InternalSave and
' InternalIsValid. Three SaveAs overloads take a new price level, a new date, or both.
Imports BELMEVEL.Interfaces
Imports System.Xml

<Serializable()> _
Public Class PriceList
    Inherits BaseMasterEntity
    Implements IPriceList

#Region " Constructors "

    Public Sub New(ByVal _view As PriceListView, ByVal row As DataRow)

        MyBase.New(_view, row)

    End Sub

    Public Sub New(ByVal _view As PriceListView)

        MyBase.New(_view)

    End Sub
    Public Sub New()

        ' Passes Nothing as the view, so this list starts with no view attached.
        MyBase.New(Nothing)

    End Sub

#End Region

#Region " Public Properties "


    Public ReadOnly Property RemoteID() As String Implements IBaseEntity.RemoteID, IPriceList.RemoteID
        Get


        End Get
    End Property

    Private Property AlterID() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property


    Public ReadOnly Property View() As IPriceListView Implements IPriceList.View
        Get
            ' Always returns Nothing, not the base view.
            Return Nothing
        End Get
    End Property
    Public Property StockGroup() As IStockGroup Implements IPriceList.StockGroup
        Get

        End Get
        Set(ByVal Value As IStockGroup)

        End Set
    End Property
    Public Property PriceLevel() As IPriceLevel Implements IPriceList.PriceLevel
        Get

        End Get
        Set(ByVal Value As IPriceLevel)

        End Set
    End Property
    Public Property ApplicableFrom() As System.DateTime Implements IPriceList.ApplicableFrom
        Get

        End Get
        Set(ByVal Value As Date)

        End Set
    End Property
    ''' <summary>
    ''' It is private yet implements IPriceList.PriceListName, so it can be read only through an
    ''' IPriceList reference or from inside this class.
    ''' </summary>
    Private ReadOnly Property PriceListName() As String Implements IPriceList.PriceListName
        Get


        End Get
    End Property

#End Region

#Region " Public Methods "


    Public Overrides Function IsValid() As Boolean


        Return InternalIsValid()

    End Function

    Public Overrides Sub Delete()



    End Sub

    Public Overrides Sub Save()


        ' The Boolean that InternalSave returns is discarded here.
        InternalSave()

    End Sub

    ''' <summary>
    ''' This overload takes both a level and a date. Each of the two single-argument overloads below
    ''' takes just one of these values.
    ''' </summary>
    Public Sub SaveAs(ByVal newPriceLevel As IPriceLevel, ByVal newDate As Date) Implements IPriceList.SaveAs


    End Sub
    Public Sub SaveAs(ByVal newPriceLevel As IPriceLevel) Implements IPriceList.SaveAs


    End Sub
    Public Sub SaveAs(ByVal newDate As Date) Implements IPriceList.SaveAs


    End Sub

    Public Overrides Function GetXML() As String


    End Function

#End Region

#Region " Private Methods "

    Protected Overrides Function GetView() As IBaseView


    End Function


    Private Function InternalIsValid() As Boolean


    End Function

    Private Function InternalSave() As Boolean


    End Function

    Private Sub HasPermissionToSave()


    End Sub
    Private Sub HasPermissionToDelete()


    End Sub

#End Region


#Region "Child object factories"
    Public Function CreatePriceListItemsRow() As IPriceListItem Implements IPriceList.CreatePriceListItemsRow


    End Function

    ''' <summary>
    ''' XmlIgnore stops XmlSerializer from writing the child item view when the list is serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public ReadOnly Property PriceListItem() As IPriceListItemView Implements IPriceList.PriceListItem
        Get

        End Get
    End Property

#End Region

End Class
