' Holds the settings for material consumption summary reports, combining the shared options
' inherited from ReportOptionsBase with report-specific values exposed through
' IParamMaterialConsumptionSummary. Each interface property reads and writes its own private field
' directly, with no validation or coupling between them. Detailed and JobName are auto-implemented
' properties with their own hidden fields, so they stand apart from the interface members.
Imports BELMEVEL.Reports.ReportUtil
Imports BELMEVEL.Reports.Collection


''' <summary>
''' Options for the material consumption summary reports. The class is serializable so it can
''' travel with the report data.
''' </summary>
<Serializable()> _
Public Class ParamMaterialConsumptionSummary

    Inherits ReportOptionsBase
    Implements IParamMaterialConsumptionSummary

    ''' <summary>
    ''' Until assigned, the Boolean and Integer fields default to False and 0, and mAutoRepeat
    ''' defaults to the AutoRepeatStyle member whose value is zero.
    ''' </summary>
    Private mShowDetailed As Boolean
    Private mCostCentreID As Integer
    Private mAutoColGroup As Integer
    Private mAutoRepeat As AutoRepeatStyle
    ''' <summary>
    ''' Stays Nothing until a caller sets ColumnID.
    ''' </summary>
    Private mColumnID As String
    Private mTotalColumnID As Boolean
    Private mShowTotalColumn As Boolean


    Public Property AutoColGroup() As Integer Implements IParamMaterialConsumptionSummary.AutoColGroup
        Get
            Return mAutoColGroup
        End Get
        Set(ByVal Value As Integer)
            mAutoColGroup = Value
        End Set
    End Property

    Public Property AutoRepeat() As AutoRepeatStyle Implements IParamMaterialConsumptionSummary.AutoRepeat
        Get
            Return mAutoRepeat
        End Get
        Set(ByVal Value As AutoRepeatStyle)
            mAutoRepeat = Value
        End Set
    End Property

    Public Property ColumnID() As String Implements IParamMaterialConsumptionSummary.ColumnID
        Get
            Return mColumnID
        End Get
        Set(ByVal Value As String)
            mColumnID = Value
        End Set
    End Property

    Public Property CostCentreID() As Integer Implements IParamMaterialConsumptionSummary.CostCentreID
        Get
            Return mCostCentreID
        End Get
        Set(ByVal Value As Integer)
            mCostCentreID = Value
        End Set
    End Property

    Public Property ShowDetailed() As Boolean Implements IParamMaterialConsumptionSummary.ShowDetailed
        Get
            Return mShowDetailed
        End Get
        Set(ByVal Value As Boolean)
            mShowDetailed = Value
        End Set
    End Property


    Public Property ShowTotalColumn() As Boolean Implements IParamMaterialConsumptionSummary.ShowTotalColumn
        Get
            Return mShowTotalColumn
        End Get
        Set(ByVal Value As Boolean)
            mShowTotalColumn = Value
        End Set
    End Property

    ''' <summary>
    ''' TotalColumnID holds a Boolean, while ColumnID holds a String.
    ''' </summary>
    Public Property TotalColumnID() As Boolean Implements IParamMaterialConsumptionSummary.TotalColumnID
        Get
            Return mTotalColumnID
        End Get
        Set(ByVal Value As Boolean)
            mTotalColumnID = Value
        End Set
    End Property

    ''' <summary>
    ''' Only the base options are reset; the fields declared in this class keep their values.
    ''' </summary>
    Public Overrides Sub Reset()
        MyBase.Reset()
    End Sub

    ''' <summary>
    ''' Detailed is stored separately from ShowDetailed, so setting one leaves the other unchanged.
    ''' </summary>
    Public Property Detailed As Boolean
    ''' <summary>
    ''' JobName is Nothing until assigned, and Reset does not clear it.
    ''' </summary>
    Public Property JobName As String
End Class
