''' <summary>
''' Declares the enumerations and string-holding structures used as report options; members without
''' explicit values count from zero, so Daily is 0 and Yearly is 2.
''' </summary>
Public Enum eMethodOfBalancing
    Daily
    Monthly
    Yearly
End Enum

Public Enum TypeOfEntries
    AllEntries
    CreditEntriesOnly
    DebitEntriesOnly
End Enum

Public Enum ePeriod
    AprilToSeptember
    OctoberToMarch
End Enum

Public Enum eAnalysisBy
    StockGroup
    StockCategory
    Brand
    Manufacturer
End Enum

Public Enum eTypeOfForm
    CST
    Memorize
End Enum

Public Enum Vouchers_Category
    All_Vouchers
    Accounting_Vouchers
    Inventory_Vouchers
End Enum

Public Enum enReportCategory
    Accounting
    Inventory
    Statutory
End Enum

Public Enum eAgeingAnalysis
    BillDate
    DueDate
End Enum

''' <summary>
''' Dim fields in a structure are public, and Serializable lets this comparer and value pair be
''' persisted.
''' </summary>
<Serializable()> _
Public Structure StoreSingleValue
    Dim Comparer As String
    Dim Value As String
End Structure

<Serializable()> _
Public Structure StoreDoubleValue
    Dim ComparerLower As String
    Dim ComparerUpper As String
    Dim ValueLower As String
    Dim ValueUpper As String
End Structure
Namespace ClassLibrary1
    ''' <summary>
    ''' Explicit numbers keep each comparer's stored value fixed; an unset field holds 0, which is
    ''' Default.
    ''' </summary>
    Public Enum QueryComparer As Integer
        [Default] = 0
        Equal = 1
        LessThanEqual = 2
        GreaterThanEqual = 3
        LessThan = 4
        GreaterThan = 5
        [Like] = 6
        NotEqual = 7
    End Enum
End Namespace
