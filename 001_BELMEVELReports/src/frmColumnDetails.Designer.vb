Partial Class frmColumnDetails
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents dtFrom As BELMEVEL.UI.Controls.TallyDate
    Friend WithEvents dtTo As BELMEVEL.UI.Controls.TallyDate
    Private WithEvents cmdOK As DORLEVIA.ButtonOfficeXP2
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Private WithEvents cmdCancel As DORLEVIA.ButtonOfficeXP2
    Friend WithEvents pnlTasks As System.Windows.Forms.Panel
    Friend WithEvents llbEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents llbExport As System.Windows.Forms.LinkLabel
    Friend WithEvents llbExportToExcel As System.Windows.Forms.LinkLabel
    Friend WithEvents llbSaveAsFavourite As System.Windows.Forms.LinkLabel
    Friend WithEvents MoneyLabel1 As BELMEVEL.CustomControls.MoneyLabel
    Friend WithEvents llbLinkLabel1 As System.Windows.Forms.Label
    Friend WithEvents llbPrint As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkPreview As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkCustomize As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkChangeView As System.Windows.Forms.LinkLabel
    Friend WithEvents Label201 As BELMEVEL.CustomControls.MoneyLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents MoneyLabel2 As BELMEVEL.CustomControls.MoneyLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtFrom = New BELMEVEL.UI.Controls.TallyDate
        Me.dtTo = New BELMEVEL.UI.Controls.TallyDate
        Me.cmdOK = New DORLEVIA.ButtonOfficeXP2
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.lblToDate = New System.Windows.Forms.Label
        Me.cmdCancel = New DORLEVIA.ButtonOfficeXP2
        Me.pnlTasks = New System.Windows.Forms.Panel
        Me.llbEmail = New System.Windows.Forms.LinkLabel
        Me.llbExport = New System.Windows.Forms.LinkLabel
        Me.llbExportToExcel = New System.Windows.Forms.LinkLabel
        Me.llbSaveAsFavourite = New System.Windows.Forms.LinkLabel
        Me.MoneyLabel1 = New BELMEVEL.CustomControls.MoneyLabel
        Me.llbLinkLabel1 = New System.Windows.Forms.Label
        Me.llbPrint = New System.Windows.Forms.LinkLabel
        Me.lnkPreview = New System.Windows.Forms.LinkLabel
        Me.lnkCustomize = New System.Windows.Forms.LinkLabel
        Me.lnkChangeView = New System.Windows.Forms.LinkLabel
        Me.Label201 = New BELMEVEL.CustomControls.MoneyLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.MoneyLabel2 = New BELMEVEL.CustomControls.MoneyLabel
    End Sub

#End Region

End Class
