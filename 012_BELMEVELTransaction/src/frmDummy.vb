Imports System
Imports System.ComponentModel
Imports SLPrinting
Public Class frmDummy

    ''' <summary>
    ''' The Syncfusion grids and editors exist only after InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
