Imports BELMEVEL.Payroll.BusinessLogic
Imports System.Data
Imports System.Data.SqlClient

Friend Class PaymentHeadFactory
    Private mPaymentHeadDataset As PaymentHeadsDataset

    'Property and Fileld region starts
    Public Property PaymentHeadDataset() As PaymentHeadsDataset
        Get
            Return mPaymentHeadDataset
        End Get
        Set(ByVal value As PaymentHeadsDataset)
            mPaymentHeadDataset = value
        End Set
    End Property

    Private Function GetPayHeadTypeQuery(ByVal IsDeduction As Boolean) As String

    End Function

    Public Sub FillAllowanceData()

    End Sub

    Public Sub FillDeductionData()

    End Sub

    Public Sub FillAllData()

    End Sub

    Public Sub FillPaymentHeadFormula()

    End Sub

    Public Sub DeclareRelations()

    End Sub

    Public Sub FillPaymentHeadDetails()

    End Sub

    ''' <summary>
    ''' Adds a formula of head PymtHeadID (PaymentHeadFormula): its period (a FormulaEndDt of
    ''' Date.MinValue for none), scope (ApplyToAll, or the location, category, department,
    ''' designation and grade given, 0 for any), limits, rounding, whether it is paid for the days
    ''' attended, its type (eFormulaType) with the fixed amount (per day), percentage of the heads
    ''' AllowBasedOn and of the basic (BasicType), or slabs on the heads SlabBasedOn and the basic
    ''' (BasedOnBasicType) with the else amount.
    ''' </summary>
    Public Sub InsertPaymentHeadDetails(ByVal PymtHeadID As Integer, ByVal IsBlock As Boolean, ByVal FormulaStartDt As Date, _
        ByVal FormulaEndDt As Date, ByVal ApplyToAll As Boolean, ByVal Location As Integer, _
        ByVal Category As Integer, ByVal Dept As Integer, ByVal Designation As Integer, _
        ByVal Grade As Integer, ByVal MinAmount As Decimal, ByVal MaxAmount As Decimal, _
        ByVal RoundOff As Byte, ByVal AttendBased As Boolean, _
        ByVal AttendLeave As String, ByVal LimitDays As Single, _
        ByVal CheckPass As Byte, ByVal CheckFail As Byte, ByVal CalActualDays As Byte, _
        ByVal FormulaType As Byte, ByVal FixAmt As Decimal, ByVal IsPerDay As Boolean, ByVal Percent As Decimal, ByVal AllowBasedOn As String, ByVal ConsiderProcessMth As Boolean, ByVal PeriodStartDt As String, _
        ByVal PeriodEndDt As String, ByVal SlabBasedOn As String, ByVal ValueType As Byte, ByVal BasicType As String, _
        ByVal BasedOnBasicType As String, ByVal SlabElseAmt As Decimal, ByVal IsProductionBased As Boolean, ByVal TargetUnits As Decimal, ByVal UnitID As Integer, ByVal RateIf As Decimal, ByVal RateElse As Decimal)
        PayrollQuery.Scalar("INSERT INTO PaymentHeadFormula (PaymentHeadID, IsBlock, FormulaStartDate, FormulaEndDate, ApplyToAll, LocationID, CategoryID, DeptID, DesignationID, GradeID, MinAmount, MaxAmount, RoundOff, AttendBased, FormulaType, FixAmount, IsPerDay, [Percent], AllowBasedOn, BasicType, SlabBasedOn, ValueType, SlabElseAmt) VALUES (@P0, @P1, @P2, @P3, @P4, @P5, @P6, @P7, @P8, @P9, @P10, @P11, @P12, @P13, @P14, @P15, @P16, @P17, @P18, @P19, @P20, @P21, @P22)",
            PymtHeadID, IsBlock, FormulaStartDt, If(FormulaEndDt = Date.MinValue, Nothing, CType(FormulaEndDt, Object)), ApplyToAll, Location, Category, Dept, Designation, Grade, MinAmount, MaxAmount, RoundOff, AttendBased,
            FormulaType, FixAmt, IsPerDay, Percent, AllowBasedOn, If(FormulaType = Enums.eFormulaType.Slab, BasedOnBasicType, BasicType), SlabBasedOn, ValueType, SlabElseAmt)
    End Sub

    ''' <summary>Adds a slab (from startAmount to endAmount gives value) to formula formulaId.</summary>
    Public Sub InsertPaymentHeadSlabDetails(ByVal formulaId As Integer, ByVal startAmount As Decimal, ByVal endAmount As Decimal, ByVal value As Decimal)
        PayrollQuery.Scalar("INSERT INTO PaymentHeadSlabDetails (FormulaID, StartAmount, EndAmount, Value) VALUES (@P0, @P1, @P2, @P3)", formulaId, startAmount, endAmount, value)
    End Sub

    Public Sub UpdatePaymentHeadDetails(ByVal Isblock As Boolean, ByVal FormulaStartDt As Date, ByVal FormulaEndDt As Date, _
       ByVal ApplyToAll As Boolean, ByVal Location As Integer, _
       ByVal Category As Integer, ByVal Dept As Integer, ByVal Designation As Integer, _
       ByVal Grade As Integer, ByVal MinAmount As Decimal, ByVal MaxAmount As Decimal, _
       ByVal RoundOff As Byte, ByVal AttendBased As Boolean, _
       ByVal AttendLeave As String, ByVal LimitDays As Single, _
       ByVal CheckPass As Byte, ByVal CheckFail As Byte, ByVal CalActualDays As Byte, _
       ByVal FormulaType As Byte, ByVal FixAmount As Decimal, ByVal IsPerday As Boolean, ByVal Percent As Decimal, ByVal AllowBasedOn As String, ByVal ConsiderProcessMth As Boolean, ByVal PeriodStartDt As String, _
       ByVal PeriodEndDt As String, ByVal SlabBasedOn As String, ByVal ValueType As Byte, _
       ByVal BasicType As String, ByVal BasedOnBasicType As String, ByVal SlabElseAmt As Decimal, ByVal IsProductionBased As Boolean, ByVal TargetUnits As Decimal, ByVal UnitID As Integer, ByVal RateIf As Decimal, ByVal RateElse As Decimal, ByVal ID As Integer)

    End Sub

    Public Sub DeletePaymentHeadDetails(ByVal id As Integer)

    End Sub

    Public Sub DeletePaymentHeadSlabDetails(ByVal formulaId As Integer)

    End Sub

    ''' <summary>
    ''' The amounts of employee EmpID's heads for the period StartDate..EndDate: one row (PaymentHeadID,
    ''' PaymentHead, HeadType, Amount) per head that applies to the employee, the earned basic salary
    ''' first (PaymentHeadID 0) when the employee's class gives one. A head applies through its first
    ''' unblocked formula valid in the period whose scope (all employees, or the employee's location,
    ''' category, department, designation and grade where the formula names them) takes the employee,
    ''' formulas for a scope before those for all. Flat: the fixed amount (per paid day when per day);
    ''' Formula: the percentage of the basic (BasicType "Basic") and of the heads named in AllowBasedOn
    ''' (IDs, comma separated); Slab: the value of the slab the same kind of base (SlabBasedOn) falls
    ''' in (an amount, or a percentage of the base), the else amount outside every slab. An attendance
    ''' based head is then paid for the paid days (RESULT of D_Attendance_Daily) of the days of the
    ''' period, limited to its minimum and maximum, and rounded.
    ''' </summary>
    Public Function CreatePaymentHeadTable(ByVal EmpID As Integer, ByVal StartDate As DateTime, ByVal EndDate As DateTime, Optional ByVal IsOnCurrentSubTotal As Boolean = False) As DataTable
        Dim result As New DataTable("PaymentHeads")
        result.Columns.Add("PaymentHeadID", GetType(Integer))
        result.Columns.Add("PaymentHead", GetType(String))
        result.Columns.Add("HeadType", GetType(Integer))
        result.Columns.Add("Amount", GetType(Decimal))

        Dim emp As DataTable = PayrollQuery.Table("SELECT LocationID, CategoryID, DeptID, DesignationID, GradeID FROM EmployeeMaster WHERE EmpID = @P0", EmpID)
        If emp.Rows.Count = 0 Then Return result
        Dim days As Decimal = CDec((EndDate.Date - StartDate.Date).TotalDays + 1)
        Dim paidDays As Decimal = GetPaidDays(EmpID, StartDate, EndDate)
        Dim basic As Object = PayrollQuery.Scalar("SELECT BasicRate FROM EmployeeClassDetails WHERE EmpID = @P0 AND ApplyFrom <= @P1 ORDER BY ApplyFrom DESC", EmpID, EndDate)
        Dim monthlyBasic As Decimal = If(basic Is Nothing OrElse IsDBNull(basic), 0D, CDec(basic))
        If monthlyBasic <> 0 Then result.Rows.Add(0, "Basic", CInt(Enums.ePaymentHeadType.Allowance), Math.Round(monthlyBasic * paidDays / days, 2))

        Dim heads As DataTable = PayrollQuery.Table("SELECT ID, Name, HeadType FROM PaymentHeads WHERE IsBlocked = 0 ORDER BY HeadType, ID")
        Dim formulas As DataTable = PayrollQuery.Table("SELECT * FROM PaymentHeadFormula WHERE IsBlock = 0 AND (FormulaStartDate IS NULL OR FormulaStartDate <= @P0) AND (FormulaEndDate IS NULL OR FormulaEndDate >= @P1) ORDER BY ApplyToAll, ID", EndDate, StartDate)
        Dim amounts As New Dictionary(Of Integer, Decimal)
        Dim busy As New List(Of Integer)
        Dim amountOf As Func(Of Integer, Decimal) = Nothing
        Dim baseOf As Func(Of Object, Object, Decimal) =
            Function(headIDs As Object, basicType As Object) As Decimal
                Dim total As Decimal = If(CStr(If(IsDBNull(basicType), "", basicType)).Contains(Enums.eBasicType.Basic.ToString()), monthlyBasic, 0D)
                For Each part As String In CStr(If(IsDBNull(headIDs), "", headIDs)).Split(","c)
                    If part.Trim() <> "" Then total += amountOf(CInt(part))
                Next
                Return total
            End Function
        amountOf = Function(headID As Integer) As Decimal
                       If amounts.ContainsKey(headID) Then Return amounts(headID)
                       If busy.Contains(headID) Then Return 0D
                       busy.Add(headID)
                       Dim f As DataRow = formulas.Select("PaymentHeadID = " & headID).FirstOrDefault(Function(r) FormulaTakes(r, emp.Rows(0)))
                       Dim amount As Decimal = 0D
                       If f IsNot Nothing Then
                           Select Case CType(CInt(f("FormulaType")), Enums.eFormulaType)
                               Case Enums.eFormulaType.Flat
                                   amount = Value(f("FixAmount")) * If(CBool(f("IsPerDay")), paidDays, 1D)
                               Case Enums.eFormulaType.Formula
                                   amount = baseOf(f("AllowBasedOn"), f("BasicType")) * Value(f("Percent")) / 100D
                               Case Enums.eFormulaType.Slab
                                   Dim slabBase As Decimal = baseOf(f("SlabBasedOn"), f("BasicType"))
                                   Dim slab As DataRow = PayrollQuery.Table("SELECT StartAmount, EndAmount, Value FROM PaymentHeadSlabDetails WHERE FormulaID = @P0 AND StartAmount <= @P1 AND EndAmount >= @P1", f("ID"), slabBase).Rows.Cast(Of DataRow).FirstOrDefault()
                                   If slab Is Nothing Then
                                       amount = Value(f("SlabElseAmt"))
                                   ElseIf Value(f("ValueType")) = Enums.eSlabValue.Percentage Then
                                       amount = slabBase * Value(slab("Value")) / 100D
                                   Else
                                       amount = Value(slab("Value"))
                                   End If
                           End Select
                           If CBool(f("AttendBased")) AndAlso Not CBool(f("IsPerDay")) Then amount = amount * paidDays / days
                           If Value(f("MaxAmount")) > 0 AndAlso amount > Value(f("MaxAmount")) Then amount = Value(f("MaxAmount"))
                           If amount < Value(f("MinAmount")) Then amount = Value(f("MinAmount"))
                           Select Case CType(CInt(Value(f("RoundOff"))), Enums.eRoundOff)
                               Case Enums.eRoundOff.Nearest : amount = Math.Round(amount, 0, MidpointRounding.AwayFromZero)
                               Case Enums.eRoundOff.Upward : amount = Math.Ceiling(amount)
                               Case Enums.eRoundOff.Downward : amount = Math.Floor(amount)
                               Case Else : amount = Math.Round(amount, 2, MidpointRounding.AwayFromZero)
                           End Select
                       End If
                       amounts(headID) = amount
                       Return amount
                   End Function

        For Each head As DataRow In heads.Rows
            If formulas.Select("PaymentHeadID = " & CInt(head("ID"))).Any(Function(r) FormulaTakes(r, emp.Rows(0))) Then
                result.Rows.Add(head("ID"), head("Name"), head("HeadType"), amountOf(CInt(head("ID"))))
            End If
        Next
        Return result
    End Function

    ''' <summary>The days employee EmpID is paid for in StartDate..EndDate: the sum of the day results of his attendance.</summary>
    Public Function GetPaidDays(ByVal EmpID As Integer, ByVal StartDate As DateTime, ByVal EndDate As DateTime) As Decimal
        Return Value(PayrollQuery.Scalar("SELECT SUM(RESULT) FROM D_Attendance_Daily WHERE EMP_ID = @P0 AND Dated >= @P1 AND Dated <= @P2", EmpID, StartDate.Date, EndDate.Date))
    End Function

    ''' <summary>Whether formula f is for employee emp: for all, or each scope it names is the employee's.</summary>
    Private Shared Function FormulaTakes(ByVal f As DataRow, ByVal emp As DataRow) As Boolean
        If CBool(f("ApplyToAll")) Then Return True
        For Each scope As String In New String() {"LocationID", "CategoryID", "DeptID", "DesignationID", "GradeID"}
            If Value(f(scope)) <> 0 AndAlso Value(f(scope)) <> Value(emp(scope)) Then Return False
        Next
        Return True
    End Function

    Private Shared Function Value(ByVal v As Object) As Decimal
        Return If(v Is Nothing OrElse IsDBNull(v), 0D, CDec(v))
    End Function

End Class
