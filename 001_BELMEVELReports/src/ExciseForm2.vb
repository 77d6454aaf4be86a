' Holds one function that accepts excise stock register options and returns Nothing as its
' DataSet.
#Region "imports"
Imports BELMEVEL.Reports.Data
Imports BELMEVEL.Reports.Format
Imports DevExpress.XtraReports.UI
Imports BELMEVEL
Imports BELMEVEL.Reports.CustomDialogs
Imports BELMEVEL.Reports.Dialogs
#End Region

Public Class ExciseForm2

    Public Function FillDataSetForForm(ByVal Displayoptions As ParamExciseStockRegister) As DataSet
        Return Nothing
    End Function
End Class
