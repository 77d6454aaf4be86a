''' <summary>
''' Names the pivot report viewer uses: where pivot layouts are kept (XML files under the
''' program's Layouts folder), the default view, and the list of saved views it offers.
''' </summary>
Public Module PivotLayoutConstants

    Public Const XML_EXT As String = ".xml"
    Public Const DEFAULT_PIVOT As String = "Default"
    Public Const DS_NAME_PY_JOINTS_ANALYSIS_PIVOT As String = "PayrollPivot"
    Public Const DS_NAME_PY_REPORT_VIEWS As String = "PayrollReportViews"
    Public Const COLNAME_PYR_VIEWS As String = "ViewName"
    Public Const COLNAME_PYR_VIEWSID As String = "ViewID"

    Public ReadOnly Property ApplicationStartupPath() As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    ''' <summary>The folder of the pivot layouts, ending in a separator.</summary>
    Public ReadOnly Property LAY_DIR() As String
        Get
            Return ApplicationStartupPath & "\Layouts\"
        End Get
    End Property

End Module
