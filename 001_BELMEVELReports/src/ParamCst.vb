''' <summary>
''' Serializable option set for IParamCst. Each interface property is a plain accessor over its own
''' private field, with no validation and no link to the other properties. Two auto-properties,
''' cboFormType and chkAll, sit outside the interface. Reset restores the base defaults and then
''' turns ShowAllVouchers on.
''' </summary>
<Serializable()> _
Public Class ParamCst
    Inherits ReportOptionsBase
    Implements IParamCst

    Private mShowAllVouchers As Boolean
    Public Property ShowAllVouchers() As Boolean Implements IParamCst.ShowAllVouchers
        Get
            Return mShowAllVouchers
        End Get
        Set(ByVal Value As Boolean)
            mShowAllVouchers = Value
        End Set
    End Property

    Private mShowVouchersOf As String
    Public Property ShowVouchersOf() As String Implements IParamCst.ShowVouchersOf
        Get
            Return mShowVouchersOf
        End Get
        Set(ByVal Value As String)
            mShowVouchersOf = Value
        End Set
    End Property

    Private mIsIssuable As Boolean
    Public Property IsIssuable() As Boolean Implements IParamCst.IsIssuable
        Get
            Return mIsIssuable
        End Get
        Set(ByVal Value As Boolean)
            mIsIssuable = Value
        End Set
    End Property

    Private mLedgerID As Int32
    Public Property LedgerID() As Int32 Implements IParamCst.LedgerID
        Get
            Return mLedgerID
        End Get
        Set(ByVal Value As Int32)
            mLedgerID = Value
        End Set
    End Property

    Private mWindowID As String
    Public Property WindowID() As String Implements IParamCst.WindowID
        Get
            Return mWindowID
        End Get
        Set(ByVal Value As String)
            mWindowID = Value
        End Set
    End Property

    Private mIsGroup As Boolean
    Public Property IsGroup() As Boolean Implements IParamCst.IsGroup
        Get
            Return mIsGroup
        End Get
        Set(ByVal Value As Boolean)
            mIsGroup = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' ShowAllVouchers is set after MyBase.Reset, so nothing the base reset does can leave it
    ''' False.
    ''' </summary>
    Public Overrides Sub Reset()
        MyBase.Reset()
        ShowAllVouchers = True
    End Sub

    ''' <summary>
    ''' These two are not part of IParamCst, so code that only holds the interface cannot reach
    ''' them.
    ''' </summary>
    Public Property cboFormType As String
    Public Property chkAll As String
End Class
