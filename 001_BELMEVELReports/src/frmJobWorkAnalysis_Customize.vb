''' <summary>
''' The options dialog of the job work analysis: the report's options in a property grid.
''' </summary>
Public Class frmJobWorkAnalysis_Customize
    Inherits ReportCustomize

    Public Sub New(ByVal options As ParamJobWorkAnalysis)
        MyBase.New(options)
        Text = "Job Work Analysis"
    End Sub
End Class
