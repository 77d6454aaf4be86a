' Declares a form that holds a workbook, a hashtable, a table and ParamExciseForm2 options,
' together with that options class. Its Options getter, GetGeneratedFormFileName and FillDataSet
' all return Nothing, ExcelExport runs no code, and the Options setter keeps nothing, so no state
' passes between members.
#Region "Imports"
Imports BELMEVEL.Reports.Format
Imports BELMEVEL.Reports.Data
Imports DevExpress.XtraReports.UI
Imports BELMEVEL
Imports BELMEVEL.Reports.CustomDialogs
Imports BELMEVEL.Reports.Dialogs
Imports Syncfusion.XlsIO
#End Region




<Serializable()> Public Class frmExciseForm2
    Dim workbook As IWorkbook
    Dim ht As Hashtable
    Dim dt As DataTable
    Dim DisplayOptions As ParamExciseForm2

    Public Sub New()
        MyBase.New()

    End Sub

    Public Property Options() As ParamExciseForm2
        Get
            Return Nothing
        End Get
        Set(ByVal Value As ParamExciseForm2)
        End Set
    End Property
    Public Function GetGeneratedFormFileName() As String
        Return Nothing
    End Function
    Public Sub ExcelExport()
    End Sub

    Public Function FillDataSet() As DataSet
        Return Nothing
    End Function

End Class


#Region "Parameter Class"
''' <summary>
''' These options carry a place text. Reset clears nothing, and place reads back Nothing whatever
''' value is set.
''' </summary>
<Serializable()> Public Class ParamExciseForm2
    Inherits ReportOptionsBase
    Implements IParamExciseForm2
    Private mPlace As String
    Public Overrides Sub Reset()
    End Sub
    Public Property place() As String Implements IParamExciseForm2.place
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
End Class
#End Region
