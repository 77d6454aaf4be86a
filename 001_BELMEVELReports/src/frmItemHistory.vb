Imports BELMEVEL
Imports System.Data.SqlClient

Friend Class frmItemHistory

    ''' <summary>
    ''' The designer-declared controls stay Nothing until InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
