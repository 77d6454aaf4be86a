' Holds the serializable options for the pending sales and purchase bills report, exposed through
' IParamSalesPurchaseBillsPending. The constructor calls Reset, so a new instance starts on the
' purchase side, with no stock item or godown chosen and both display flags off.
' frmSalesPurchaseBillsPending creates one in SetParam or receives one from the caller.
' GetVoucherData reads IsSalesPending to choose which note and billing kinds to query, and
' FillRows reads ShowDetailed. Each setter assigns only when the new value differs from the old
' one.
Imports NORSAVANApp = BOSASL.BELMEVEL.Application
Imports NORSAVANCommon.Constants
Imports NORSAVANFw = NORSAVANFw.Constants
Imports ODMG = BOSASL.BELMEVEL.ODMG
Imports NORSAVANUtil = NORSAVANCommon.Utility
Imports NORSAVANGinv = NORSAVANGinv.Constants
<Serializable()> Public Class ParamSalesPurchaseBillsPending
    Inherits ReportOptionsBase
    Implements IParamSalesPurchaseBillsPending

#Region "Member Variables"
    Private mIsSalesPending As Boolean
    Private mStockItemID As Integer
    Private mStockItemName As String
    Private mShowOriginalQty As Boolean
    Private mShowDetailed As Boolean
    Private mGodownID As Integer
    Private mProjectID As Integer
#End Region

#Region " Form Params "
    Public Property ProjectID() As Integer Implements IParamSalesPurchaseBillsPending.ProjectID
        Get
            Return mProjectID
        End Get
        Set(ByVal value As Integer)
            If Not mProjectID = value Then
                mProjectID = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' True makes GetVoucherData pass kinds 4 and 20 to its query, and False passes 16 and 11.
    ''' </summary>
    Public Property IsSalesPending() As Boolean Implements IParamSalesPurchaseBillsPending.IsSalesPending
        Get
            Return mIsSalesPending
        End Get
        Set(ByVal Value As Boolean)
            If mIsSalesPending <> Value Then
                mIsSalesPending = Value
            End If
        End Set
    End Property

    Public Property StockItemID() As Integer Implements IParamSalesPurchaseBillsPending.StockItemID
        Get
            Return mStockItemID
        End Get

        Set(ByVal Value As Integer)
            If mStockItemID <> Value Then
                mStockItemID = Value
            End If
        End Set
    End Property

    Public Property StockItemName() As String Implements IParamSalesPurchaseBillsPending.StockItemName
        Get
            Return mStockItemName
        End Get

        Set(ByVal Value As String)
            ' VB string comparison treats Nothing as equal to "", so setting Nothing while the
            ' field holds "" keeps the "" in place, and the reverse also holds.
            If mStockItemName <> Value Then
                mStockItemName = Value
            End If
        End Set
    End Property
    Public Property ShowOriginalQty() As Boolean Implements IParamSalesPurchaseBillsPending.ShowOriginalQty
        Get
            Return mShowOriginalQty
        End Get
        Set(ByVal Value As Boolean)
            If mShowOriginalQty <> Value Then
                mShowOriginalQty = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' When True, the second FillRows pass also lists note lines whose pending quantity is zero,
    ''' after the pending ones.
    ''' </summary>
    Public Property ShowDetailed() As Boolean Implements IParamSalesPurchaseBillsPending.ShowDetailed
        Get
            Return mShowDetailed
        End Get
        Set(ByVal Value As Boolean)
            If mShowDetailed <> Value Then
                mShowDetailed = Value
            End If
        End Set
    End Property


    Public Property GodownID() As Integer Implements IParamSalesPurchaseBillsPending.GodownID
        Get
            Return mGodownID
        End Get

        Set(ByVal Value As Integer)
            If mGodownID <> Value Then
                mGodownID = Value
            End If
        End Set
    End Property
#End Region

    'Constructor
    Public Sub New()
        Reset()
    End Sub

    ''' <summary>
    ''' The base options are reset first. The ID fields then take Value_Unspecified to mean no item
    ''' or godown is chosen, and the item name becomes an empty string.
    ''' </summary>
    Public Overrides Sub Reset()
        MyBase.Reset()

        Me.mIsSalesPending = False
        Me.mStockItemID = Value_Unspecified
        Me.mStockItemName = ""
        Me.mShowDetailed = False
        Me.mShowOriginalQty = False
        Me.mGodownID = Value_Unspecified

    End Sub
    Public Property ReportHeader As Object
End Class
