' Shows a grid of reference data for one employee. The constructor puts the employee name in the
' label with bold blue markup and keeps the ID. On Load, the grid binds to the second table that
' DocumentManagement.ReadReference returns for that ID with the "PAYANC" key, so that result needs
' at least two tables. Escape or the Close button closes the form.
<ColorScheme(ENUM_COLORSCHEME.CS_DEFAULT)> Partial Friend Class frmEmployeeClassDetails
    Dim empID As Integer
    Public Sub New(ByVal EmpID As Integer, ByVal EmpName As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        lblEmployee.Text = "<b><color=Blue>" + EmpName + "</b></color>"
        ' Add any initialization after the InitializeComponent() call.
        Me.empID = EmpID

    End Sub

    Private Sub frmEmployeeClassDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        grd.DataSource = DocumentManagement.ReadReference(empID, True, "PAYANC").Tables(1)
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function
End Class
