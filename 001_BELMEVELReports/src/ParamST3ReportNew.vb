' Holds ST3 service tax report options as a serializable ReportOptionsBase subclass behind
' IParamST3ReportNew. Its three pass-through properties carry a window identifier, a challan
' cutoff date and a reporting period.
Imports Reports
Imports BELMEVEL.Reports.Enums
Imports Nini.Config
Imports BELMEVEL.Constant.Enumerations
Imports BELMEVEL.Constant

#Region "ST 3 Report New Options Class"
<Serializable()> Public Class ParamST3ReportNew : Inherits ReportOptionsBase : Implements IParamST3ReportNew

#Region "Implementation : Of interface IParamST3ReportNew"
    Public Property WindowID() As String Implements IParamST3ReportNew.WindowID
        Get
            Return mWindowID
        End Get
        Set(ByVal Value As String)
            mWindowID = Value
        End Set
    End Property

    Public Property ChallanTillDate() As Date Implements IParamST3ReportNew.ChallanTillDate
        Get
            ' Assigning to the property name sets the getter's return value, the same as Return
            ' mChallanTillDate.
            ChallanTillDate = mChallanTillDate
        End Get
        Set(ByVal Value As Date)
            mChallanTillDate = Value
        End Set
    End Property

    Public Property Period() As ePeriod Implements IParamST3ReportNew.Period
        Get
            Period = mPeriod
        End Get
        Set(ByVal Value As ePeriod)
            mPeriod = Value
        End Set
    End Property
#End Region

#Region "Variables"
    'Service tax specific attributes
    Private mWindowID As String

    Private mChallanTillDate As Date
    Private mPeriod As ePeriod
#End Region

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Empty override, so Reset keeps the window ID, challan date and period unchanged.
    ''' </summary>
    Public Overrides Sub Reset()


    End Sub
End Class
#End Region
