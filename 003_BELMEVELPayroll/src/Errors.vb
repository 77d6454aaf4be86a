''' <summary>
''' Holds the texts of user messages as public string constants, which any code can use without
''' naming the module.
''' </summary>
Module Errors
    Public Const ProgramAlreadyRunningQuitting As String = "Program already running, Quitting."
    Public Const EnterAllowanceName As String = "Enter Allowance name."
    Public Const EnterDeductionName As String = "Enter Deduction name."
    Public Const EnterTheNameToBePrintedInPaySlip As String = "Enter the name to be printed in Pay Slip."
    Public Const AreUSureUWantToDeleteThisFormula As String = "Are u sure, u want to delete this formula?"
End Module
