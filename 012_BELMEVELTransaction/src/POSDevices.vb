''' <summary>
''' Two settings classes that inherit NiniHelper: each constructor registers default values under
''' string keys with AddDefault, and each property reads and writes its key through sSetting.
''' Property names differ from the stored keys (CashDrawer uses OpenCashDrawer, Open uses
''' OpenMessage), so renaming either side means changing both the getter and setter strings.
''' </summary>
Public Class POSDeviceSettings : Inherits NiniHelper
    Public Sub New()
        MyBase.new()
        ' By default the cash drawer is enabled and the line display is disabled.
        AddDefault("OpenCashDrawer", True)
        AddDefault("OpenLineDisplay", False)
    End Sub
    Public Property CashDrawer() As Boolean
        Get
            Return sSetting("OpenCashDrawer")
        End Get
        Set(ByVal Value As Boolean)
            sSetting("OpenCashDrawer") = Value
        End Set
    End Property
    Public Property LineDisplay() As Boolean
        Get
            Return sSetting("OpenLineDisplay")
        End Get
        Set(ByVal Value As Boolean)
            sSetting("OpenLineDisplay") = Value
        End Set
    End Property
End Class
Public Class POSLineDisplay : Inherits NiniHelper
    Public Sub New()
        MyBase.new()
        ' The company name is joined into this default when the object is constructed, so a later
        ' change to Companyinfo.CompanyName does not alter a default already registered.
        AddDefault("OpenMessage", "0001," & Companyinfo.CompanyName)
        AddDefault("TotalMessage", "0002")
        AddDefault("CloseMessage", "0003")
    End Sub
    Public Property Open() As String
        Get
            Return sSetting("OpenMessage")
        End Get
        Set(ByVal Value As String)
            sSetting("OpenMessage") = Value
        End Set
    End Property
    Public Property Total() As String
        Get
            Return sSetting("TotalMessage")
        End Get
        Set(ByVal Value As String)
            sSetting("TotalMessage") = Value
        End Set
    End Property
    Public Property Close() As String
        Get
            Return sSetting("CloseMessage")
        End Get
        Set(ByVal Value As String)
            sSetting("CloseMessage") = Value
        End Set
    End Property
End Class
