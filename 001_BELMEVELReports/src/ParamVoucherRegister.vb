' Holds the serializable options for the voucher register report. Each option is a property over a
' private backing field and is exposed through IParamVoucherRegister. frmVoucherRegister reads
' WindowID, VchType, VchTypeName and Simplify from this object. When it is given no options, it
' builds a default instance with a start-of-year to today range and a monthly period.
Imports BELMEVEL
<Serializable()> _
Public Class ParamVoucherRegister
    Inherits ReportOptionsBase
    Implements IParamVoucherRegister

    ''' <summary>
    ''' Returned as-is by frmVoucherRegister.GetWindowID.
    ''' </summary>
    Private mWindowID As String
    Public Property WindowID() As String Implements IParamVoucherRegister.WindowID
        Get
            Return Me.mWindowID
        End Get
        Set(ByVal Value As String)
            Me.mWindowID = Value
        End Set
    End Property

    ''' <summary>
    ''' The default options built in frmVoucherRegister.SetParam set this to ENUM_PERIOD.Monthly.
    ''' </summary>
    Private mPeriod As BELMEVEL.ENUM_PERIOD
    Public Property Period() As ENUM_PERIOD Implements IParamVoucherRegister.Period
        Get
            Return Me.mPeriod
        End Get
        Set(ByVal Value As ENUM_PERIOD)
            Me.mPeriod = Value
        End Set
    End Property

    ''' <summary>
    ''' Voucher type ID. At 0, GetVchName skips its lookup and GetReportTitle adds no suffix.
    ''' frmVoucherRegister.DrillDown stops before opening a transaction when it is -1.
    ''' </summary>
    Private mVchType As Integer
    Public Property VchType() As Integer Implements IParamVoucherRegister.VchType
        Get
            Return Me.mVchType
        End Get
        Set(ByVal Value As Integer)
            Me.mVchType = Value
        End Set
    End Property

    Private mIncludeChildVchTypes As Boolean
    Public Property IncludeChildVchTypes() As Boolean Implements IParamVoucherRegister.IncludeChildVchTypes
        Get
            Return Me.mIncludeChildVchTypes
        End Get
        Set(ByVal Value As Boolean)
            Me.mIncludeChildVchTypes = Value
        End Set
    End Property

    Private mVchTypeAbbr As String
    Public Property VchTypeAbbr() As String Implements IParamVoucherRegister.VchTypeAbbr
        Get
            Return Me.mVchTypeAbbr
        End Get
        Set(ByVal Value As String)
            Me.mVchTypeAbbr = Value
        End Set
    End Property

    ''' <summary>
    ''' Appended to the report title after a colon whenever VchType is non-zero.
    ''' </summary>
    Private mVchTypeName As String
    Public Property VchTypeName() As String Implements IParamVoucherRegister.VchTypeName
        Get
            Return Me.mVchTypeName
        End Get
        Set(ByVal Value As String)
            Me.mVchTypeName = Value
        End Set
    End Property


    'If the report was called from stock transfer(Voucher Register-from Stock register section) then this value will be True
    Private mFromStockTransfer As Boolean
    Public Property FromStockTransfer() As Boolean Implements IParamVoucherRegister.FromStockTransfer
        Get
            Return Me.mFromStockTransfer
        End Get
        Set(ByVal Value As Boolean)
            Me.mFromStockTransfer = Value
        End Set
    End Property


    ''' <summary>
    ''' Sets FromStockTransfer to False explicitly, which is also the Boolean default. The other
    ''' fields keep their defaults of Nothing, 0 or False.
    ''' </summary>
    Public Sub New()
        FromStockTransfer = False
    End Sub

    Public Overrides Sub Reset()

    End Sub
    ''' <summary>
    ''' Declared As Object, so frmVoucherRegister.FillData evaluates Not DisplayOptions.Simplify
    ''' late bound. It stays Nothing until a caller assigns it.
    ''' </summary>
    Public Property Simplify As Object
End Class
