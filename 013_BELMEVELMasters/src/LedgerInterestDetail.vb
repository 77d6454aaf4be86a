''' <summary>
''' One interest rule of a bill-wise allocation (LedgerInterestDetail row): rate, rounding, period
''' and the balance it applies to.
''' </summary>
<Serializable()> _
Public Class LedgerInterestDetail
    Inherits BaseChildEntity
    Implements ILedgerInterestDetail

    ''' <summary>
    ''' LedgerInterestDetailView.GetEntityFromDataRow uses this constructor to wrap each of its rows
    ''' in a rule tied to that view.
    ''' </summary>
    Public Sub New(ByVal _view As LedgerInterestDetailView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    ''' <summary>A rule not yet on a view; its row and view are set by its maker.</summary>
    Public Sub New()
        ' Save calls m_view.UpdateBaseView, so the maker has to set View before saving. The column
        ' properties read through m_row, so Row has to be set before they are used.
        MyBase.New()
    End Sub

    ''' <summary>The rule's row.</summary>
    Public Shadows Property Row() As DataRow
        Get
            ' Shadows hides the base Row so that this one can also be set. The getter and setter
            ' work on m_row directly.
            Return m_row
        End Get
        Set(ByVal value As DataRow)
            m_row = value
        End Set
    End Property

    Public Shadows Property View() As ILedgerInterestDetailView Implements ILedgerInterestDetail.View
        Get
            ' TryCast returns Nothing, rather than throwing, when the current view does not
            ' implement ILedgerInterestDetailView.
            Return TryCast(m_view, ILedgerInterestDetailView)
        End Get
        Set(ByVal value As ILedgerInterestDetailView)
            ' CType throws InvalidCastException for a view that is not a BaseView. Nothing passes
            ' through and clears the view.
            m_view = CType(value, BaseView)
        End Set
    End Property

    Public Property BillID() As Integer Implements ILedgerInterestDetail.BillID
        Get
            ' The second argument of each GetColumnValue call is the default the getter hands
            ' over: 0 for numbers, Date.MinValue for dates, False for Include.
            Return CInt(GetColumnValue("BillID", 0))
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("BillID", value)
        End Set
    End Property

    Public Property RoundLimit() As Double Implements ILedgerInterestDetail.RoundLimit
        Get
            Return CDbl(GetColumnValue("RoundLimit", 0.0))
        End Get
        Set(ByVal value As Double)
            SetColumnValue("RoundLimit", value)
        End Set
    End Property

    Public Property InterestRate() As Double Implements ILedgerInterestDetail.InterestRate
        Get
            Return CDbl(GetColumnValue("InterestRate", 0.0))
        End Get
        Set(ByVal value As Double)
            SetColumnValue("InterestRate", value)
        End Set
    End Property

    Public Property ApplicableOn() As eApplOn Implements ILedgerInterestDetail.ApplicableOn
        Get
            ' The enum properties store their value as an Integer column. The setter writes
            ' CInt(value) and the getter casts back with CType. For example, an ApplicableOn
            ' member with value 2 is stored as 2 and read back as that member, and a row with no
            ' value reads as the member numbered 0.
            Return CType(GetColumnValue("ApplicableOn", 0), eApplOn)
        End Get
        Set(ByVal value As eApplOn)
            SetColumnValue("ApplicableOn", CInt(value))
        End Set
    End Property

    Public Property InterestApplicableFrom() As Integer Implements ILedgerInterestDetail.InterestApplicableFrom
        Get
            Return CInt(GetColumnValue("InterestApplicableFrom", 0))
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("InterestApplicableFrom", value)
        End Set
    End Property

    Public Property InterestFromDate() As Date Implements ILedgerInterestDetail.InterestFromDate
        Get
            ' A rule with no from date reads as Date.MinValue, so check for that value rather than
            ' Nothing.
            Return CDate(GetColumnValue("InterestFromDate", Date.MinValue))
        End Get
        Set(ByVal value As Date)
            SetColumnValue("InterestFromDate", value)
        End Set
    End Property

    Public Property InterestToDate() As Date Implements ILedgerInterestDetail.InterestToDate
        Get
            Return CDate(GetColumnValue("InterestToDate", Date.MinValue))
        End Get
        Set(ByVal value As Date)
            SetColumnValue("InterestToDate", value)
        End Set
    End Property

    Public Property Style() As eStyle Implements ILedgerInterestDetail.Style
        Get
            Return CType(GetColumnValue("Style", 0), eStyle)
        End Get
        Set(ByVal value As eStyle)
            SetColumnValue("Style", CInt(value))
        End Set
    End Property

    Public Property BalanceType() As eBalanceType Implements ILedgerInterestDetail.BalanceType
        Get
            Return CType(GetColumnValue("BalanceType", 0), eBalanceType)
        End Get
        Set(ByVal value As eBalanceType)
            SetColumnValue("BalanceType", CInt(value))
        End Set
    End Property

    Public Property RoundType() As eRoundingMethods Implements ILedgerInterestDetail.RoundType
        Get
            Return CType(GetColumnValue("RoundType", 0), eRoundingMethods)
        End Get
        Set(ByVal value As eRoundingMethods)
            SetColumnValue("RoundType", CInt(value))
        End Set
    End Property

    Public Property FromType() As eFromType Implements ILedgerInterestDetail.FromType
        Get
            Return CType(GetColumnValue("FromType", 0), eFromType)
        End Get
        Set(ByVal value As eFromType)
            SetColumnValue("FromType", CInt(value))
        End Set
    End Property

    ''' <summary>True when the rule is of the included (Include) or the excluded kind.</summary>
    Public Function Contains(ByVal Include As Boolean) As Boolean Implements ILedgerInterestDetail.Contains
        ' Compares the Include column with the argument. Contains(True) is True for an included
        ' rule, Contains(False) for an excluded one, and a rule with no Include value counts as
        ' excluded through the False default.
        Return CBool(GetColumnValue("Include", False)) = Include
    End Function

    ''' <summary>Writes the rule's row under the allocation ownerID.</summary>
    Public Overrides Sub Save(ByVal ownerID As Integer)
        ' BillID is set before the row is written so that the rule is stored under its allocation.
        ' BillID is the column the view links its owner by.
        BillID = ownerID
        m_view.UpdateBaseView(Me)
    End Sub

    Public Overrides Function IsValid() As Boolean
        ' Every rule passes validation, so Save never rejects one.
        Return True
    End Function
End Class
