Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPOSPaymentOptions
    Inherits XtraBaseDialog  'XtraBaseDialog, Implements the Common Controls needed for Form Dailogs, 'System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public WithEvents grd As GridExtensions.DataEntryGrid


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.grd = New GridExtensions.DataEntryGrid With {.Name = "grd", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.Controls.Add(Me.grd)
        Me.grd.BringToFront()
        Me.Text = "Payment Options"
        Me.ClientSize = New System.Drawing.Size(520, 220)
        '
        'frmPOSPaymentOptions
        '
        Me.MaximizeBox = False
        Me.Name = "frmPOSPaymentOptions"
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
