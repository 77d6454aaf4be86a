' Exposes a public gratuity master dataset field for its callers.
Imports BELMEVEL.Payroll.BusinessLogic
Imports BELMEVEL.Payroll.DBConn
Imports System.Windows.Forms
Imports System.Data.SqlClient

Friend Class Masters

    Public dsGratuity As GratuityMasterDataset

    Public Sub FillGratuityDetails()

    End Sub
End Class
