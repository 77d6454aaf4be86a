' Holds the serializable options for the re-order status report, exposed through
' IParamReOrderStatus: a stock group, a brand, a re-order-only flag and a BrandOrGroup switch. The
' constructor calls Reset, so a new instance starts with both IDs at Value_Unspecified and the
' flag off. frmReOrderStatus creates or receives one in SetParam, and ShowGridNew reads
' IsReOrderOnly to drop items that are not below their re-order level.
Imports BELMEVEL
Imports NORSAVANCommon.Constants
Imports NORSAVANApp = BOSASL.BELMEVEL.Application
Imports NORSAVANFw = NORSAVANFw.Constants
Imports ODMG = BOSASL.BELMEVEL.ODMG
Imports NORSAVANUtil = NORSAVANCommon.Utility
<Serializable()> Public Class ParamReOrderStatus
    Inherits ReportOptionsBase
    Implements IParamReOrderStatus

#Region "Member Variables"
    Private mStockGroupID As Integer
    Private mIsReOrderOnly As Boolean
    Private mBrandID As Integer

#End Region


#Region " Form Params "
    Public Property StockGroupID() As Integer Implements IParamReOrderStatus.StockGroupID
        Get
            Return mStockGroupID
        End Get
        Set(ByVal Value As Integer)
            If Not mStockGroupID = Value Then
                mStockGroupID = Value
            End If
        End Set
    End Property

    Public Property IsReOrderOnly() As Boolean Implements IParamReOrderStatus.IsReOrderOnly
        Get
            Return mIsReOrderOnly
        End Get
        Set(ByVal Value As Boolean)
            If Not mIsReOrderOnly = Value Then
                mIsReOrderOnly = Value
            End If
        End Set
    End Property


#End Region
    Public Sub New()
        Reset()
    End Sub

    Public Property BrandID() As Integer Implements IParamReOrderStatus.BrandID
        Get
            Return mBrandID
        End Get
        Set(ByVal Value As Integer)
            If mBrandID <> Value Then
                mBrandID = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The base class resets its shared options first, and then this class sets the stock group,
    ''' brand and flag back to their defaults.
    ''' </summary>
    Public Overrides Sub Reset()
        MyBase.Reset()
        Me.mIsReOrderOnly = False
        Me.mStockGroupID = Value_Unspecified
        Me.mBrandID = Value_Unspecified

    End Sub
    Public Property BrandOrGroup As Boolean
End Class
