''' <summary>
''' Pay sheet options added to IReportOptions. They set whether net amounts, zero entries, payslip
''' names, employee groups, and group or grand totals show, whether levels expand, the sort order,
''' and whether only finalized data is used.
''' </summary>
Public Interface IParamPaySheet

    Inherits BELMEVEL.Payroll.IReportOptions

    Property ShowNetAmount As Boolean
    Property ShowColumnSubTotals As Boolean

    Property RemoveZeroEntries As Boolean
    Property ShowPaySlipNames As Boolean
    Property IncludeEmployeeGroup As Boolean
    Property ShowGroupTotal As Boolean
    Property ShowGrandTotal As Boolean
    Property ShowEmployeeNumber As Boolean
    Property ExpandAllLevels As Boolean
    Property SortingMethod As Enums.eSortingMethodForPaysheet
    Property ShowFinalizedData As Boolean

    Overloads Sub Reset()

End Interface
