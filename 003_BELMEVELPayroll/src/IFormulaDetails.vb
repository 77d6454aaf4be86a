' Contract for a payment head's formula, in force between FormulaStartDate and FormulaEndDate. It
' applies to all employees or to those matching the location, category, department, designation
' and grade given. Results are kept between MinimumAmount and MaximumAmount and rounded by
' RoundOffLevel. FormulaType chooses among a fixed amount, a percentage of AllowanceBasedOn, or
' slabs. Attendance checks, production targets with RateIf and RateElse, and subtotal settings
' refine it.
Imports System.ComponentModel
Public Interface IFormulaDetails
    Inherits IBaseMasterEntity


#Region " Properties "

    Property IsBlocked() As Boolean
    Property PaymentHead() As IPaymentHead

    Property FormulaStartDate() As DateTime
    Property FormulaEndDate() As DateTime

    Property ApplyToAll() As Boolean
    Property Location() As ILocation
    Property Category() As IPayRollCategory
    Property Department() As IDepartment
    Property Designation() As IDesignation
    Property Grade() As IGrade
    Property MinimumAmount() As Double
    Property MaximumAmount() As Double
    Property RoundOffLevel() As Enums.eRoundOff
    Property IsAttendanceBased() As Boolean
    Property FormulaType() As Enums.eFormulaType
    Property FixAmount() As Double
    Property ConsiderAmountAsPerDay() As Boolean
    Property Percentage() As Double
    Property AllowanceBasedOn() As String
    Property ConsiderProcessMonth() As Boolean
    Property ProcessMonthStartDate() As DateTime
    Property ProcessMonthEndDate() As DateTime
    Property SlabBasedOn() As String
    Property SlabValueType() As Enums.eSlabValue
    Property BasicType() As Enums.eBasicType
    Property BasedOnBasicType() As Enums.eBasicType
    Property SlabElseAmount() As Double
    Property IsProductionBased() As Boolean
    Property AttendLeaves() As String
    Property LimitDays() As Decimal
    Property CheckPass() As Enums.eAttendanceBased
    Property CheckFail() As Enums.eAttendanceBased
    Property ConsiderAttendance() As Enums.eConsiderAttendance
    Property TargetUnits() As Decimal
    Property Unit() As IUnitOfMeasure
    Property RateIf() As Double
    Property RateElse() As Double

    Property CurrentSubTotalFormulaType() As Enums.eCurrentSubTotal
    Property ConsiderCumulativeCalculation() As Boolean
    ReadOnly Property RemoteID() As String
    ReadOnly Property View() As IFormulaDetailsView
#End Region

#Region " Methods "

    ''' <summary>
    ''' Slab rows are child entities with StartAmount, EndAmount and Value, held in
    ''' SlabDetailsRelation.
    ''' </summary>
    Function CreateSlabDetailsRow() As ISlabDetails
    ReadOnly Property SlabDetailsRelation() As ISlabDetailsView
    ''' <summary>
    ''' Copies the formula under another payment head and date range, where other masters' SaveAs
    ''' takes a new name.
    ''' </summary>
    Sub SaveAs(ByVal HeadID As Integer, ByVal StartDate As DateTime, ByVal EndDate As DateTime)

#End Region

End Interface
