' Groups payroll keys under BELMEVEL.WID.Payroll in four classes: Reports, PivotReports, Others
' and Masters. Many names appear in both Reports and Masters, such as WeeklyOff, LoanMaster and
' EmployeeMaster, yet each class gives them a different value, so the qualifying class alone
' decides which key a caller gets. Every member is a Const read without an instance, and its value
' is compiled into the calling code, so changing one needs the callers rebuilt.
Namespace WID.Payroll
''' <summary>
''' Payroll reports. Inside BELMEVEL.WID.Payroll the bare name Reports means this class, not the
''' BELMEVEL.WID.Reports namespace. Reaching keys in that namespace there requires the full
''' namespace name.
''' </summary>
Public Class Reports
    ''' <summary>
    ''' PaySheet, PaymentAdvice and FinalizedPaySlip are separate from Others.PaySlipTest and
    ''' Others.PaySlipForAll, which hold their own values.
    ''' </summary>
    Public Const PaySheet As String = "{db227f79-3861-427d-9927-2be8faa62fd7}"
    Public Const PaymentAdvice As String = "{3d5603c2-02d6-4b71-b8e5-0c5dc0e7f056}"
    Public Const GratuitySummary As String = "{b66eec92-2295-40e8-9eb5-898dcbca22b8}"
    ''' <summary>
    ''' The three expiry keys are distinct values, and none of them is shared with the Masters
    ''' class.
    ''' </summary>
    Public Const PassportExpiry As String = "{da9e23b3-c20a-4aba-a407-1ddd73751f2a}"
    Public Const VisaExpiry As String = "{f4f81f37-827c-4c69-a756-49b706333bd8}"
    Public Const ContractExpiry As String = "{0d721010-000b-4bc6-a866-8fc9a84b58cd}"
    Public Const AllowancesAndDeductionsReport As String = "{195db457-5a5c-4005-8a7d-94eb3c4a5511}"
    Public Const AttendanceStatement As String = "{3dea78b2-1472-43e9-bc2a-3432cc3fedac}"
    Public Const ProfessionalTaxStatement As String = "{21548b20-91fc-464b-810b-0188e1223602}"
    Public Const ESICStatement As String = "{408b6b12-fc33-46bc-90fd-cb4154183e05}"
    Public Const PFStatement As String = "{196c7f6c-d62e-4786-8b4c-cfdd3429aa15}"
    Public Const FinalizedPaySlip As String = "{974f7f01-289f-4af8-86f3-8c1655690d9c}"
    Public Const LoanRepayment As String = "{e844d4cf-dc21-414f-a01d-91ee758629c9}" ' EMI Repayment schedule
    Public Const EmployeeRemarks As String = "{C4CE34D2-2567-4629-8AD5-4388BEC4593B}" ' Payroll remarks

    ''' <summary>
    ''' Inside this class the bare name Masters resolves to this String constant, not to the
    ''' Payroll.Masters class, so code placed here must write Payroll.Masters to reach that class.
    ''' From this line on, the names repeat members of Payroll.Masters but every value differs; for
    ''' example this WeeklyOff and Masters.WeeklyOff are different strings.
    ''' </summary>
    Public Const Masters As String = "{56c37cdb-ff9b-4163-bf0a-2085dc89725f}"
    Public Const AttendanceProductionType As String = "{b5c21689-58b8-4e7c-b480-01921891d5f9}"
    Public Const NewLeaveMaster As String = "{4e4a27ba-dc6a-4595-bfb2-92f14ef517e3}" ' HR policy leaves
    Public Const WeeklyOff As String = "{d80de51b-a62e-43b2-a4c6-f4423d1a28d6}"
    Public Const LoanMaster As String = "{811ee752-c695-4453-8e65-5a1c0da61e28}" ' LoanMaster report
    Public Const EmployeeLoanDetails As String = "{c8e1ede1-fdaf-477d-be83-d78751856ecc}" 'EmployeeLoanDetails report at Payroll 
    Public Const DepartmentMaster As String = "{2d1e96e7-78fc-4a11-882c-cfeeeaa5838b}"
    Public Const LocationMaster As String = "{f8d4b8a9-781b-4c19-80c5-03e232bd1b30}"
    Public Const DesignationMaster As String = "{7e669268-fe8d-4d04-be8e-ab20d87910bf}"
    Public Const CategoryMaster As String = "{44bdb959-80c5-4def-a79e-23340a07f7c6}"
    Public Const EmployeeMaster As String = "{1261fb61-4cc1-455f-9c7d-348a246c3488}"
    Public Const EmployeeClass As String = "{d6fefc04-2fe2-47db-8329-ffe8b3e8d103}"
    Public Const HolidayMaster As String = "{5ac37dc0-0381-426a-abf7-c64721c6c69e}"
    Public Const GradeMaster As String = "{77600f4b-5d94-4205-8c25-2b88b8f2e00a}"

    ''' <summary>
    ''' AllowanceMaster and DeductionMaster have no members of the same name in Payroll.Masters,
    ''' which holds PaymentHeadAllowance and PaymentHeadDeduction.
    ''' </summary>
    Public Const AllowanceMaster As String = "{a7ec3062-3142-41a9-bdf5-8d2991c861ef}"
    Public Const DeductionMaster As String = "{6863eec8-f238-49ef-8ed0-4c36f1e94017}"
End Class
End Namespace

Namespace WID.Payroll
''' <summary>
''' Keeps the three pivot keys in their own class, so they are reached as PivotReports members and
''' never clash with names in Reports.
''' </summary>
Public Class PivotReports
    Public Const PivotAttendance As String = "{aba92d3e-78ce-4e91-bb25-5b34f3ba68ef}"
    Public Const PivotAllowance As String = "{1eaf7fb9-0b0a-4b84-8dd6-71dda0fdb7fa}"
    Public Const PivotDeduction As String = "{b537e753-ce37-4918-83ac-2904e287210f}"

End Class
End Namespace

Namespace WID.Payroll
''' <summary>
''' Collects the remaining payroll keys, from attendance views to the three gallery keys at the end;
''' LoanRepay here and Reports.LoanRepayment are different keys.
''' </summary>
Public Class Others
    Public Const MonthlyAttendance As String = "{A2E3F974-D653-4086-9476-6DF9DC766EC5}"
    Public Const DateWiseAttendance As String = "{0284e65e-a19a-4329-82a0-ca7eccebf0a5}"
    Public Const EmployeeWiseAttendance As String = "{0a2848bc-49f9-4c5c-8d1f-6df69637ed56}"
    ''' <summary>
    ''' These payment-head detail keys differ in value from Masters.PaymentHeadAllowance and
    ''' Masters.PaymentHeadDeduction despite the similar names.
    ''' </summary>
    Public Const PaymentHeadDetailsAllowance As String = "{7D536733-5EBB-439e-884E-764329542A7B}"
    Public Const PaymentHeadDetailsDeductions As String = "{1C366E83-B0BD-4830-B023-4466156B8CB0}"
    Public Const PaySlipTest As String = "{9036BEF8-C366-4fa9-8BCF-25B64394DCBB}"
    'Printing of loan repayment schedule
    Public Const LoanRepay As String = "{18681D75-7CE4-43bd-8EE2-78477599F488}"
    Public Const PaySlipForAll As String = "{A2125868-5AA8-4bee-9874-39E9B06904E2}"
    Public Const LeaveEncashment As String = "{50D6ED66-57BC-48f2-A574-6968338B5DB5}"
    Public Const ProductionUnitsRegister As String = "{e99c7cad-7018-4ab5-a52b-149e42a01577}" 'Form No 32 (production of units)
    Public Const MastersGallery As String = "{9f0d08af-4043-4f11-9577-1e178770e53a}"
    Public Const ReportsGallery As String = "{3849a785-a8b8-44cc-9a1e-3ae4e0c11905}"
    Public Const OtherDetailsGallery As String = "{117bd2b1-c26d-4092-8cc5-36ed02e0f253}"
End Class
End Namespace

Namespace WID.Payroll
''' <summary>
''' Payroll master screens. Inside BELMEVEL.WID.Payroll the bare name Masters means this class, not
''' the BELMEVEL.WID.Masters namespace.
''' </summary>
Public Class Masters
    ''' <summary>
    ''' FormulaDetails and GratuityMaster exist only in this class; Reports holds GratuitySummary, a
    ''' different name and value.
    ''' </summary>
    Public Const FormulaDetails As String = "{8d23d710-f07e-47e2-a340-50a79cd318ae}"
    Public Const AttendanceProductionType As String = "{74dc0d88-4602-458b-99c8-bf95dbd345d2}"
    Public Const NewLeaveMaster As String = "{96BC8BD8-189A-443a-834C-B433739C772B}" ' HR policy leaves
    ''' <summary>
    ''' WeeklyOff, LoanMaster and EmployeeLoanDetails here use upper-case hex letters while their
    ''' Reports namesakes use lower case; the values differ anyway, so neither can stand in for the
    ''' other.
    ''' </summary>
    Public Const WeeklyOff As String = "{65B9CC8B-DF5C-4006-8635-C0788AC03C2F}"
    Public Const LoanMaster As String = "{F9245216-EAD4-48d1-85CD-480A0E264A12}"
    Public Const EmployeeLoanDetails As String = "{AEB85126-8571-4c97-BEB2-C0D2B5CB9E99}" 'EmployeeLoanDetails report at Payroll 
    Public Const DepartmentMaster As String = "{cbd494b7-1b7b-4a28-ac6a-9eb65ab92463}"
    Public Const LocationMaster As String = "{63b7a9a3-d1d2-4b90-9f7f-ea2c4fd140ba}"
    Public Const DesignationMaster As String = "{d6200706-3af5-43f6-9c6f-963a14e2604a}"
    Public Const CategoryMaster As String = "{f1b8d561-105f-4fff-b09b-ff63d6c03bc9}"
    Public Const PaymentHeadAllowance As String = "{6083B6E8-EBD5-41ad-AA28-F068AF769C64}"
    Public Const PaymentHeadDeduction As String = "{D5A31BB2-177E-4f6d-BA27-297A6086B9AE}"
    Public Const EmployeeMaster As String = "{50F9204E-5D85-475c-B975-D7E391BDF64C}"
    Public Const EmployeeClass As String = "{3B733E3F-9EB0-4be2-94A4-23C1C84C46F2}"
    Public Const HolidayMaster As String = "{ec557fff-ef57-4461-a20f-1fde26e61b8a}"
    Public Const GradeMaster As String = "{4da76803-4d77-44a4-8a47-054f6e264b50}"
    Public Const GratuityMaster As String = "{40eb3260-f169-4039-bebf-4fded082425d}"

End Class
End Namespace
