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

    End Sub

    Public Sub InsertPaymentHeadSlabDetails(ByVal formulaId As Integer, ByVal startAmount As Decimal, ByVal endAmount As Decimal, ByVal value As Decimal)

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

    Public Function CreatePaymentHeadTable(ByVal EmpID As Integer, ByVal StartDate As DateTime, ByVal EndDate As DateTime, Optional ByVal IsOnCurrentSubTotal As Boolean = False) As DataTable

    End Function

End Class
