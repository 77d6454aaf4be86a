' Collects the paysheet's display choices on top of ReportOptions, which supplies the caption and
' period dates, and a report reads them through IParamPaySheet. Most of the choices are Boolean
' switches deciding which data, rows, columns and totals appear. SortingMethod is an Enums value
' instead. No switch depends on another in this class.
Imports VS = DRADEREL.VSCenter
''' -----------------------------------------------------------------------------
''' Project	 : BELMEVEL.Payroll
''' Class	 : ParamPaysheet
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' Options class to store the code for the Paysheet Report.
''' </summary>
''' <remarks>
''' </remarks>
''' -----------------------------------------------------------------------------

Public Class ParamPaysheet : Inherits ReportOptions : Implements IParamPaySheet

    ''' <summary>
    ''' New runs the ReportOptions base constructor implicitly and sets nothing of its own.
    ''' </summary>
    Public Sub New()

    End Sub


    Public Sub Reset() Implements IParamPaySheet.Reset

    End Sub


    Public Property ShowFinalizedData() As Boolean Implements IParamPaySheet.ShowFinalizedData
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Property ExpandAllLevels() As Boolean Implements IParamPaySheet.ExpandAllLevels
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Property IncludeEmployeeGroup() As Boolean Implements IParamPaySheet.IncludeEmployeeGroup
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
    Public Property RemoveZeroEntries() As Boolean Implements IParamPaySheet.RemoveZeroEntries
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Column subtotals, group totals and grand total are three separate switches, so a caller can
    ''' request a grand total without group totals.
    ''' </summary>
    Public Property ShowColumnSubTotals() As Boolean Implements IParamPaySheet.ShowColumnSubTotals
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Property ShowEmployeeNumber() As Boolean Implements IParamPaySheet.ShowEmployeeNumber
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Property ShowGrandTotal() As Boolean Implements IParamPaySheet.ShowGrandTotal
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property


    Public Property ShowGroupTotal() As Boolean Implements IParamPaySheet.ShowGroupTotal
        Get
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Property ShowNetAmount() As Boolean Implements IParamPaySheet.ShowNetAmount
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Property ShowPaySlipNames() As Boolean Implements IParamPaySheet.ShowPaySlipNames
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' The getter returns eSortingMethodForPaysheet.Default unconditionally, so assigning a
    ''' different method does not change what callers read back.
    ''' </summary>
    Public Property SortingMethod() As Enums.eSortingMethodForPaysheet Implements IParamPaySheet.SortingMethod
        Get
            Return Enums.eSortingMethodForPaysheet.Default
        End Get
        Set(ByVal value As Enums.eSortingMethodForPaysheet)

        End Set
    End Property


End Class
