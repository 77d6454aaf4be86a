' Pairs a TR6 challan report object with its options class. TR6Challan meets IReportData by
' storing a ParamTR6Challan through Options. GetData and the folder and file-name helpers return
' Nothing, and ExcelExport does nothing, so the workbook and ht fields stay unset. ParamTR6Challan
' adds only a window ID, which Reset clears after the base reset runs.
Imports Syncfusion.XlsIO
Imports Reports
Imports BELMEVEL.Reports.Enums

#Region "TR6 Challan Class"
<Serializable()> Public Class TR6Challan : Implements IReportData
    Dim workbook As IWorkbook
    Dim ht As System.Collections.Hashtable
    Dim Displayoptions As ParamTR6Challan

    Public Sub ExcelExport()


    End Sub

    Public Function GetServiceTaxes() As DataTable
        Dim d As DataTable
        Return d
    End Function
    Function GetSTFolder() As String
        Return Nothing
    End Function

    Function GetGeneratedSTFileName() As String
        Return Nothing
    End Function

    Public Function GetData() As Object Implements IReportData.GetData
        Return Nothing
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Displayoptions
        End Get
        Set(ByVal Value As Object)
            ' CType rejects any object that is not a ParamTR6Challan with an InvalidCastException.
            Displayoptions = CType(Value, ParamTR6Challan)
        End Set
    End Property

#Region "Constructor"
    Public Sub New()
        MyBase.New()
    End Sub
#End Region
End Class
#End Region

#Region "TR6 Options Class"
<Serializable()> Public Class ParamTR6Challan : Inherits ReportOptionsBase : Implements IParamTR6Challan

#Region "Implementation : Of interface IParamTR6Challan"
    Public Property WindowID() As String Implements IParamTR6Challan.WindowID
        Get
            Return mWindowID
        End Get
        Set(ByVal Value As String)
            mWindowID = Value
        End Set
    End Property

#End Region


#Region "Constructor"
    Public Sub New()
        MyBase.New()
    End Sub
#End Region
#Region "Variables"
    Private mWindowID As String
#End Region

    ''' <summary>
    ''' Calls the base reset first so the shared report options are restored, then clears this
    ''' class's own window ID.
    ''' </summary>
    Public Overrides Sub Reset()
        MyBase.Reset()
        mWindowID = Nothing
    End Sub
End Class
#End Region
