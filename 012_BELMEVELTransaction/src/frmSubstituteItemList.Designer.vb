Imports Syncfusion.Grid
Imports Syncfusion.Grid.Windows
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports System.Windows.Forms
Imports Landevel.UI


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubstituteItemList
    Inherits BELMEVEL.Transaction.BaseDialog


    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

    End Sub
    Friend WithEvents grd As Syncfusion.Windows.Forms.Grid.GridDataBoundGrid
    Friend WithEvents txtItemName As Landevel.UI.XpTextBox
    Friend WithEvents lblSearch As BELMEVEL.Transaction.newLabel
End Class
