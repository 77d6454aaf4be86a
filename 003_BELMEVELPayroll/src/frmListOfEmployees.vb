' Shows active employees in a read-only grid and keeps the query that filled it for the caller. On
' load, the IDs of active employees are joined into one string and passed with the optional filter
' to the payroll process class, which builds the query whose rows are bound to the grid. After the
' form closes, FilteredQuery returns that query if OK was pressed, or an empty string after
' Cancel.
Imports DevExpress.XtraExport
Imports DevExpress.XtraPrinting

Public Class frmListOfEmployees

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The filter defaults to empty and is stored as is for the query builder.
    ''' </summary>
    Public Sub New(Optional ByVal filter As String = "")
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.filterQry = filter

    End Sub

#End Region

    Private filterQry As String

    Private mFilteredQuery As String

    Private Sub frmListOfEmployees_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call SetDataTable()
        TopMost = True
    End Sub

    Private Sub SetDataTable()

        Dim xSQL As New CS_PayrollProcess.clsPayrollProcess
        Dim dt As DataTable

        Dim sql As String = "SELECT GROUP_CONCAT(employeeID) AS ESN FROM employees WHERE isActive;"

        Dim empSeqNos As String = MySQL.Execute_Scalar(sql, BELMEVEL.Constants.strConn, False)

        mFilteredQuery = xSQL.GenerateListOfEmployees(True, empSeqNos, filterQry)

        dt = MySQL.GetDataTable(mFilteredQuery)

        grd.DataSource = dt
        CustomizeGrid()
    End Sub

    Private Sub CustomizeGrid()
        With GridView1
            With .Columns
                ' Assumes the query returns at least 43 columns. Only indexes 0 to 23 stay
                ' visible, and all 43 are made read-only.
                Dim nCount As Integer = 43
                For i As Integer = 0 To nCount - 1
                    If i > 23 Then
                        .Item(i).Visible = False
                    End If
                    .Item(i).OptionsColumn.AllowEdit = False
                Next
            End With
        End With
    End Sub

    Public ReadOnly Property FilteredQuery As String
        Get
            Return mFilteredQuery

        End Get

    End Property
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        mFilteredQuery = ""
        Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
