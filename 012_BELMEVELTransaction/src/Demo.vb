Imports System
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports SLPrinting
Public Class Demo

    ''' <summary>
    ''' Controls such as grd are created in InitializeComponent, so code that touches them must run
    ''' after this call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Demo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Public Sub BeforeLoad()

    End Sub
End Class
