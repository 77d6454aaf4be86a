' Hosts the service tax class form, bound through a typed Parameters property to
' ParamServiceTaxClass. It handles load, closing and cboExciseTaxClass validation, and exposes
' SetData as its IServiceTaxClass entry point.
Imports ADODB

Public Class frmServiceTaxClass
    Implements IServiceTaxClass

    ''' <summary>
    ''' Casts the base form's Parameters to ParamServiceTaxClass; CType throws if another parameter
    ''' type was stored.
    ''' </summary>
    Public Shadows Property Parameters() As ParamServiceTaxClass Implements IServiceTaxClass.Parameters
        Get
            Return CType(MyBase.Parameters, ParamServiceTaxClass)
        End Get
        Set(ByVal value As ParamServiceTaxClass)
            MyBase.Parameters = value
        End Set
    End Property


    Private Sub frmServiceTaxClass_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub
    Private Sub frmServiceTaxClass_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Sub BeforeLoad()

    End Sub

    Public Sub SetData() Implements IServiceTaxClass.SetData

    End Sub

    Private Sub cboExciseTaxClass_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboExciseTaxClass.Validating

    End Sub

 
End Class
