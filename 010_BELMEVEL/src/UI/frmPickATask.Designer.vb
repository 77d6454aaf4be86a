Namespace UI
Partial Class frmPickATask
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lnkOpen As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkImport As System.Windows.Forms.LinkLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPickATask))
        Me.lnkRestore = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.llbPracticeUsing = New System.Windows.Forms.LinkLabel()
        Me.gradientLabel1 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lnkAttachDatabase = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.lnkInstallSQLExpress = New System.Windows.Forms.LinkLabel()
        Me.lnkBackup = New System.Windows.Forms.LinkLabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lnkOpen = New System.Windows.Forms.LinkLabel()
        Me.lnkNewCompany = New System.Windows.Forms.LinkLabel()
        Me.lnkImport = New System.Windows.Forms.LinkLabel()
        Me.lnkDetachDatabase = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.gradientLabel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lnkRestore
        '
        Me.lnkRestore.AutoSize = True
        Me.lnkRestore.BackColor = System.Drawing.Color.Transparent
        Me.lnkRestore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lnkRestore.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lnkRestore.Location = New System.Drawing.Point(187, 5)
        Me.lnkRestore.Margin = New System.Windows.Forms.Padding(6, 5, 6, 8)
        Me.lnkRestore.Name = "lnkRestore"
        Me.lnkRestore.Size = New System.Drawing.Size(182, 37)
        Me.lnkRestore.TabIndex = 12
        Me.lnkRestore.TabStop = True
        Me.lnkRestore.Text = "Restore Backup"
        Me.lnkRestore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkRestore.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Arial", 25.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.Location = New System.Drawing.Point(38, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 3)
        Me.Label2.Name = "Label2"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label2, 3)
        Me.Label2.Size = New System.Drawing.Size(759, 134)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Welcome to BELMEVEL..."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "PAY.bmp")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'llbPracticeUsing
        '
        Me.llbPracticeUsing.AutoSize = True
        Me.llbPracticeUsing.BackColor = System.Drawing.Color.Transparent
        Me.llbPracticeUsing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.llbPracticeUsing.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.llbPracticeUsing.Location = New System.Drawing.Point(187, 47)
        Me.llbPracticeUsing.Margin = New System.Windows.Forms.Padding(6, 5, 6, 8)
        Me.llbPracticeUsing.Name = "llbPracticeUsing"
        Me.llbPracticeUsing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.llbPracticeUsing.Size = New System.Drawing.Size(182, 37)
        Me.llbPracticeUsing.TabIndex = 14
        Me.llbPracticeUsing.TabStop = True
        Me.llbPracticeUsing.Text = "Use a Sample DB"
        Me.llbPracticeUsing.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.llbPracticeUsing.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'gradientLabel1
        '
        Me.gradientLabel1.BackColor = System.Drawing.Color.Transparent
        Me.gradientLabel1.BackgroundImage = Global.BELMEVEL.My.Resources.Resources.Background5
        Me.gradientLabel1.Controls.Add(Me.TableLayoutPanel1)
        Me.gradientLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.gradientLabel1.Location = New System.Drawing.Point(0, 0)
        Me.gradientLabel1.Name = "gradientLabel1"
        Me.gradientLabel1.Size = New System.Drawing.Size(797, 142)
        Me.gradientLabel1.TabIndex = 10
        Me.gradientLabel1.Text = "GradientLabel1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(797, 142)
        Me.TableLayoutPanel1.TabIndex = 23
        '
        'PictureBox1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.PictureBox1, 2)
        Me.PictureBox1.Image = Global.BELMEVEL.My.Resources.Resources.TPPmini
        Me.PictureBox1.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 32)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'lnkAttachDatabase
        '
        Me.lnkAttachDatabase.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lnkAttachDatabase.AutoSize = True
        Me.lnkAttachDatabase.BackColor = System.Drawing.Color.Transparent
        Me.lnkAttachDatabase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lnkAttachDatabase.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lnkAttachDatabase.Location = New System.Drawing.Point(389, 89)
        Me.lnkAttachDatabase.Margin = New System.Windows.Forms.Padding(6, 5, 6, 8)
        Me.lnkAttachDatabase.Name = "lnkAttachDatabase"
        Me.lnkAttachDatabase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnkAttachDatabase.Size = New System.Drawing.Size(165, 51)
        Me.lnkAttachDatabase.TabIndex = 16
        Me.lnkAttachDatabase.TabStop = True
        Me.lnkAttachDatabase.Text = "Attach Database"
        Me.lnkAttachDatabase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkAttachDatabase.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoEllipsis = True
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkLabel2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.LinkLabel2.Location = New System.Drawing.Point(7, 242)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(6, 5, 6, 8)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(168, 37)
        Me.LinkLabel2.TabIndex = 18
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Install SQL Server Express"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel2.Visible = False
        Me.LinkLabel2.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'lnkInstallSQLExpress
        '
        Me.lnkInstallSQLExpress.AutoEllipsis = True
        Me.lnkInstallSQLExpress.AutoSize = True
        Me.lnkInstallSQLExpress.BackColor = System.Drawing.Color.Transparent
        Me.lnkInstallSQLExpress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lnkInstallSQLExpress.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lnkInstallSQLExpress.Location = New System.Drawing.Point(7, 162)
        Me.lnkInstallSQLExpress.Margin = New System.Windows.Forms.Padding(6, 5, 6, 8)
        Me.lnkInstallSQLExpress.Name = "lnkInstallSQLExpress"
        Me.lnkInstallSQLExpress.Size = New System.Drawing.Size(168, 37)
        Me.lnkInstallSQLExpress.TabIndex = 19
        Me.lnkInstallSQLExpress.TabStop = True
        Me.lnkInstallSQLExpress.Text = "Install SQL Server Express"
        Me.lnkInstallSQLExpress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkBackup
        '
        Me.lnkBackup.AutoSize = True
        Me.lnkBackup.BackColor = System.Drawing.Color.Transparent
        Me.lnkBackup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lnkBackup.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lnkBackup.Location = New System.Drawing.Point(389, 5)
        Me.lnkBackup.Margin = New System.Windows.Forms.Padding(6, 5, 6, 8)
        Me.lnkBackup.Name = "lnkBackup"
        Me.lnkBackup.Size = New System.Drawing.Size(165, 37)
        Me.lnkBackup.TabIndex = 20
        Me.lnkBackup.TabStop = True
        Me.lnkBackup.Text = "Backup"
        Me.lnkBackup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = Global.BELMEVEL.My.Resources.Resources.Menu24_Page_Error
        Me.PictureBox2.Location = New System.Drawing.Point(209, 85)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(1, 1, 1, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 22
        Me.PictureBox2.TabStop = False
        '
        'frmPickATask
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(797, 469)
        Me.lnkOpen.Text = "Open Company"
        Me.lnkOpen.Name = "lnkOpen"
        Me.lnkNewCompany.Text = "New Company"
        Me.lnkNewCompany.Name = "lnkNewCompany"
        Me.lnkImport.Text = "Import"
        Me.lnkImport.Name = "lnkImport"
        Me.lnkDetachDatabase.Text = "Detach Database"
        Me.lnkDetachDatabase.Name = "lnkDetachDatabase"
        For Each lnk As System.Windows.Forms.LinkLabel In New System.Windows.Forms.LinkLabel() {Me.lnkOpen, Me.lnkNewCompany, Me.lnkImport, Me.lnkDetachDatabase}
            lnk.AutoSize = True
            lnk.Dock = System.Windows.Forms.DockStyle.Fill
            lnk.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            lnk.Margin = New System.Windows.Forms.Padding(6, 5, 6, 8)
            lnk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            lnk.VisitedLinkColor = System.Drawing.Color.Blue
        Next
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Controls.Add(Me.lnkOpen, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lnkRestore, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lnkBackup, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lnkNewCompany, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.llbPracticeUsing, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lnkDetachDatabase, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox2, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lnkImport, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lnkAttachDatabase, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lnkInstallSQLExpress, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkLabel2, 0, 4)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.gradientLabel1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmPickATask"
        Me.Padding = New System.Windows.Forms.Padding(88, 0, 88, 134)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BELMEVEL Startup"
        Me.gradientLabel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lnkRestore As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents llbPracticeUsing As System.Windows.Forms.LinkLabel
    Friend WithEvents gradientLabel1 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lnkAttachDatabase As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkInstallSQLExpress As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkBackup As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Private WithEvents visualTipProvider As Skybound.VisualTips.VisualTipProvider
    Friend WithEvents lnkDetachDatabase As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkNewCompany As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel

End Class
End Namespace
