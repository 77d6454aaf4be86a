' Holds the options for the ledger interest report: which ledger (by ID and by name) and two
' override switches. frmLedgerInterest reads only LedgerName, StartDate and EndDate from it when
' it builds the grid, and it looks the ledger ID up again from the name.
Imports Nini.Config


#Region " Params Ledger Interest "
<Serializable()> _
Public Class ParamLedgerInterest
    Inherits ReportOptionsBase
    Implements IParamLedgerInterest


    Private mLedgerID As Integer
    Private mIsOverrideParam As Boolean
    Private mOverrideAdvInterest As Boolean

    Public Property LedgerID() As Integer Implements IParamLedgerInterest.LedgerID
        Get
            Return Me.mLedgerID
        End Get
        Set(ByVal Value As Integer)
            Me.mLedgerID = Value
        End Set
    End Property

    Public Property IsOverrideParam() As Boolean Implements IParamLedgerInterest.IsOverrideParam
        Get
            Return Me.mIsOverrideParam
        End Get
        Set(ByVal Value As Boolean)
            Me.mIsOverrideParam = Value
        End Set
    End Property
    Public Property OverrideAdvInterest() As Boolean Implements IParamLedgerInterest.OverrideAdvInterest
        Get
            Return Me.mOverrideAdvInterest
        End Get
        Set(ByVal Value As Boolean)
            Me.mOverrideAdvInterest = Value
        End Set
    End Property

    ''' <summary>
    ''' Clears only the three backing fields, so LedgerName and the inherited values keep what they
    ''' held before the call.
    ''' </summary>
    Public Overrides Sub Reset()
        Me.mLedgerID = 0
        Me.mIsOverrideParam = False
        Me.mOverrideAdvInterest = False
    End Sub
    Public Property LedgerName As String
End Class

#End Region
