' Dialog that offers a fixed list of CST form types and takes a form number and date. The choices
' are copied into public fields as the form closes. frmCst.DisplayConfigureForm reads those fields
' after ShowDialog returns OK.
Imports BELMEVEL.Transaction

<Serializable()> _
Public Class frmAutoFillCST

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public FormType As String
    Public FormNumber As String
    Public Formdate As Date

    Private Sub frmAutoFillCST_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FillFormType()
    End Sub

    Private Sub frmAutoFillCST_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        FormType = cboFormType.Text
        FormNumber = txtFormNumber.Text
        ' Formdate is a Date while dtpFormDate.Text is a String, so this assignment depends on
        ' implicit string-to-date conversion of the picker's text.
        Formdate = dtpFormDate.Text
    End Sub

    Public Overloads Sub BeforeLoad()
    End Sub

    ''' <summary>
    ''' Runs on every Load and adds five of the seven FormtoIssue constants; H Form and I Form are
    ''' not offered.
    ''' </summary>
    Private Sub FillFormType()
        cboFormType.Items.Add(FormtoIssue.CForm)
        cboFormType.Items.Add(FormtoIssue.DForm)
        cboFormType.Items.Add(FormtoIssue.E1Form)
        cboFormType.Items.Add(FormtoIssue.FForm)
        cboFormType.Items.Add(FormtoIssue.E2Form)
    End Sub


    ''' <summary>
    ''' Holds string constants only; the private constructor keeps it from being instantiated.
    ''' </summary>
    <System.Runtime.InteropServices.ComVisible(False)> Private Class FormtoIssue
        Public Const CForm As String = "C Form"
        Public Const DForm As String = "D Form"
        Public Const E1Form As String = "E1 Form"
        Public Const E2Form As String = "E2 Form"
        Public Const FForm As String = "F Form"
        Public Const HForm As String = "H Form"
        Public Const IForm As String = "I Form"

        Private Sub New()
        End Sub
    End Class

End Class
