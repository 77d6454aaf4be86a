' Report object for Excise Form RG 23D, exported to Excel. ExcelExport calls FillData, which
' stores the result of FillDatasetFormRG23D in the ds field using the current Options. ECOL maps
' each register column to its 1-based sheet column index, and the Total fields hold receipt and
' issue sums for excise duty, additional duty, education cess and secondary education cess.
' ParamExciseFormRG23D carries the report options and resets its stock item ID along with the base
' options.
Imports BELMEVEL.Reports.DataSource
Imports BELMEVEL.Reports.Collection.ExciseMfg

Imports Syncfusion.XlsIO
<Serializable()> _
Public Class ExciseFormRG23D
    Inherits BaseReports

#Region "Excel Export"
    Dim workbook As IWorkbook
    Private sSql As String
    Private ds As DataSet
#End Region
#Region "Member variable"
    Private DisplayOptions As ParamExciseFormRG23D
#End Region

#Region " Total Variables "
    Private TotalReceiptExciseDuty As Decimal
    Private TotalReceiptAddExDuty As Decimal
    Private TotalReceiptEdCess As Decimal
    Private TotalReceiptSecEdCess As Decimal

    Private TotalIssueExciseDuty As Decimal
    Private TotalIssueAddExDuty As Decimal
    Private TotalIssueEdCess As Decimal
    Private TotalIssueSecEdCess As Decimal

#End Region
#Region "Different Columns in the excel sheet"

    ''' <summary>
    ''' Values are 1-based column numbers, so A is 1 and Description at 13 lands in column M;
    ''' receipt columns run 4 to 12 and issue columns 16 to 28.
    ''' </summary>
    Private Enum ECOL As Integer
        SrNo = 1 'A
        InvoiceNo_Date_Col2 = 2 'B
        Name_Address_Manufacturer = 3 'C
        ReceiptExciseDuty = 4
        ReceiptAddlExciseDuty = 5
        ReceiptEdCess = 6
        ReceiptSecEdCess = 7
        Qty_col5 = 8
        ReceiptTotalExciseDuty = 9
        ReceiptTotalAddlExciseDuty = 10
        ReceiptTotalEdCess = 11
        ReceiptTotalSecEdCess = 12
        Description = 13
        InvoiceNo_Col8 = 14
        Name_Address_Supplier = 15
        IssueQty_Col10 = 16
        IssueTarrif = 17
        IssueExciseDuty = 18
        IssueAddlExciseDuty = 19
        IssueEdCess = 20
        IssueSecEdCess = 21
        InvNoDate_Col13 = 22
        Name_Of_Customer = 23
        IssueQty_Col15 = 24
        IssueTotalExciseDuty = 25
        IssueTotalAddlExciseDuty = 26
        IssueTotalEdCess = 27
        IssueTotalSecEdCess = 28

    End Enum
#End Region
#Region "Constructor - Public Sub New()"
    Public Sub New()

        MyBase.New()
        ' Sets the report heading once, at construction.
        SetHeader("Excise Form RG 23D")
    End Sub

#End Region
    Public Property Options() As ParamExciseFormRG23D
        Get
            Return DisplayOptions
        End Get
        Set(ByVal Value As ParamExciseFormRG23D)
            DisplayOptions = Value
        End Set
    End Property
#Region "Returns the Full path for the generated FORM"
    Public Overloads Function GetGeneratedFormFileName() As String
        ' The name carries the current date as dd-MM-yyyy, so two exports on the same day produce
        ' the same file name.
        Return MyBase.GetGeneratedFormFileName("ExciseFormRG23_PartC-" & Now.ToString("dd-MM-yyyy") & ".xls")
    End Function
#End Region

    Public Overloads Sub ExcelExport()
        FillData()
    End Sub

#Region "Function to fill the data in to report object RG 23D"
    '*********************************************************************
    'Fills the data set of the report object
    'Inputs:
    'Description: Excuted on Excel export
    '********************************************************************
    Private Sub FillData()
        ' Passes the DisplayOptions field, which the function's own parameter of the same name
        ' then shadows.
        ds = FillDatasetFormRG23D(DisplayOptions)
    End Sub
#End Region
#Region "FillDatasetFormRG23D"
    Private Function FillDatasetFormRG23D(ByVal DisplayOptions As ParamExciseFormRG23D) As DataSet
        Return Nothing
    End Function
#End Region

End Class
<Serializable()> _
Public Class ParamExciseFormRG23D
    Inherits ReportOptionsBase
#Region "Member variable"
    ''' <summary>
    '''ItemID for Excise Mfg
    ''' </summary>
    ''' <remarks></remarks>
    Private StockItemID As Integer

#End Region

    Public Sub New()
        MyBase.New()
        ' Calling Reset here gives a new instance the base defaults plus a zero stock item ID.
        Me.Reset()


    End Sub

    Public Overrides Sub Reset()
        MyBase.Reset()
        ' Assigning Nothing to an Integer stores 0.
        StockItemID = Nothing

    End Sub

End Class
